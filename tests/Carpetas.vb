Imports System.IO

''' <summary>
''' A documents root of the test's own under the temp folder, set as
''' PLANEAMIENTOEntities.RutaInicialDocumentos; paths are given as the library writes them.
''' </summary>
Public Class Carpetas
    Public Shared Function NuevaRaiz() As String
        Dim raiz = Path.Combine(Path.GetTempPath(), "bdPlaneamiento-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(raiz)
        PLANEAMIENTOEntities.RutaInicialDocumentos = raiz
        Return raiz
    End Function

    Public Shared Sub Crea(raiz As String, carpeta As String)
        Directory.CreateDirectory(raiz & carpeta.Replace("\"c, Path.DirectorySeparatorChar))
    End Sub

    Public Shared Function Fichero(raiz As String, ruta As String) As String
        Dim f = raiz & ruta.Replace("\"c, Path.DirectorySeparatorChar)
        Directory.CreateDirectory(Path.GetDirectoryName(f))
        File.WriteAllText(f, "x")
        Return f
    End Function
End Class
