Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TTra")>
<DataContract(IsReference:=True)>
Public Class TTra
    Inherits EntityObject

    Private _idTra As Integer
    Private _Tra As String
    Private _DenTra As String
    Private _NOrden As Nullable(Of Byte)
    ''' <summary>
    ''' Shared cache of every TTra row, visible to all callers in the process; it stays Nothing
    ''' until ObtieneOrdenTramite first runs.
    ''' </summary>
    Private Shared _ListadoTramites As List(Of TTra)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets both non-nullable columns; Tra must not be Nothing, or its setter's validation rejects
    ''' it.
    ''' </summary>
    Public Shared Function CreateTTra(idTra As Integer, tra As String) As TTra
        Dim o As New TTra()
        o.idTra = idTra
        o.Tra = tra
        Return o
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTra() As Integer
        Get
            Return _idTra
        End Get
        Set(value As Integer)
            If Not (_idTra = value) Then
                ReportPropertyChanging("idTra")
                _idTra = StructuralObject.SetValidValue(value, "idTra")
                ReportPropertyChanged("idTra")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Tra() As String
        Get
            Return _Tra
        End Get
        Set(value As String)
            ReportPropertyChanging("Tra")
            ' False makes SetValidValue reject Nothing, enforcing IsNullable:=False on this
            ' column.
            _Tra = StructuralObject.SetValidValue(value, False, "Tra")
            ReportPropertyChanged("Tra")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DenTra() As String
        Get
            Return _DenTra
        End Get
        Set(value As String)
            ReportPropertyChanging("DenTra")
            _DenTra = StructuralObject.SetValidValue(value, True, "DenTra")
            ReportPropertyChanged("DenTra")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NOrden() As Nullable(Of Byte)
        Get
            Return _NOrden
        End Get
        Set(value As Nullable(Of Byte))
            ReportPropertyChanging("NOrden")
            ' Nullable(Of Byte) limits NOrden to 0–255 when present.
            _NOrden = StructuralObject.SetValidValue(value, "NOrden")
            ReportPropertyChanged("NOrden")
        End Set
    End Property

    ''' <summary>
    ''' Returns the NOrden of the first cached TTra whose Tra equals Tramite, widened from Byte to
    ''' Integer. For example, a match with NOrden 3 returns 3, while an unmatched name or a match
    ''' with no NOrden returns 99.
    ''' </summary>
    Public Shared Function ObtieneOrdenTramite(Tramite As String) As Integer
        Dim x As TTra

        ' Loads the table only on the first call; later calls reuse the list, so rows added or
        ' changed afterwards are not seen.
        If _ListadoTramites Is Nothing Then
            Using bd = PLANEAMIENTOEntities.NuevaConexion()
                ' ToList reads all rows before End Using disposes the context.
                _ListadoTramites = bd.TTra.ToList()
            End Using
        End If

        ' If several rows share the same Tra, only the first one in list order counts.
        x = _ListadoTramites.FirstOrDefault(Function(t) t.Tra = Tramite)
        If x IsNot Nothing AndAlso x.NOrden.HasValue Then
            Return x.NOrden.Value
        Else
            ' Fallback order for an unknown tramite or one without NOrden.
            Return 99
        End If

    End Function

End Class
