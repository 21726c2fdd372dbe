' Stand-in for the in-house toolkit tsl5, which can't be had here: only the members that
' bdPlaneamiento calls, written from those calls.
Imports System.Runtime.CompilerServices

Namespace Datos
    ''' <summary>Connection settings of one database.</summary>
    Public Class BBDD
        Public Property DataBase As String
        Public Property Password As String
        Public Property Usuario As String
        Public Property Servidor As String
        Public Property Puerto As Integer
        Public Property Tipo As Enumeraciones.TipoBD
    End Class
End Namespace

Namespace Enumeraciones
    Public Enum TipoBD
        BDSQLServer
    End Enum
End Namespace

Namespace Extensiones
    Public Module ExtensionesString
        ''' <summary>Nothing becomes ""; any other string stays as it is.</summary>
        <Extension()>
        Public Function NothingAVacio(Texto As String) As String
            If Texto Is Nothing Then Return ""
            Return Texto
        End Function
    End Module
End Namespace

Public Class bbdd
    ''' <summary>
    ''' Entity connection string over the model resources res://*/Modelo.csdl|.ssdl|.msl, with the
    ''' provider System.Data.SqlClient and an inner string in keywords the store's client reads.
    ''' The password is used as given. Opcion is not read: the library's one call passes False.
    ''' </summary>
    Public Shared Function ObtieneEntityConnectionStringSQLServer(Servidor As String, BaseDatos As String, Usuario As String, Password As String, Modelo As String, Opcion As Boolean, Puerto As Integer, Timeout As Integer) As String
        Dim inner As New System.Data.Common.DbConnectionStringBuilder()
        inner("Server") = Servidor
        inner("Port") = Puerto
        inner("Database") = BaseDatos
        inner("User Id") = Usuario
        inner("Password") = Password
        inner("Timeout") = Timeout
        Dim ecs As New System.Data.Common.DbConnectionStringBuilder()
        ecs("metadata") = String.Format("res://*/{0}.csdl|res://*/{0}.ssdl|res://*/{0}.msl", Modelo)
        ecs("provider") = "System.Data.SqlClient"
        ecs("provider connection string") = inner.ConnectionString
        Return ecs.ConnectionString
    End Function
End Class

Public Class crypt
    ''' <summary>SHA-1 of the text's UTF-8 bytes, as lowercase hexadecimal.</summary>
    Public Shared Function SHA1(Texto As String) As String
        Using h = System.Security.Cryptography.SHA1.Create()
            Dim b = h.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Texto))
            Return String.Concat(b.Select(Function(x) x.ToString("x2")))
        End Using
    End Function
End Class
