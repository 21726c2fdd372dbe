''' <summary>
''' An Entity Framework entity class whose one mapped member is the integer key idFichero.
''' Createficheros sets that key through the property, and the setter reports each actual change to
''' EF's change tracking.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="ficheros")>
<DataContract(IsReference:=True)>
Public Class ficheros
    Inherits EntityObject

    Private _idFichero As Integer

    Public Shared Function Createficheros(idFichero As Integer) As ficheros
        Dim o As New ficheros()
        o.idFichero = idFichero
        Return o
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idFichero() As Integer
        Get
            Return _idFichero
        End Get
        Set(value As Integer)
            ' An equal value returns without notifying, so re-assigning the current key marks
            ' nothing as modified.
            If Not (_idFichero = value) Then
                ReportPropertyChanging("idFichero")
                _idFichero = StructuralObject.SetValidValue(value, "idFichero")
                ReportPropertyChanged("idFichero")
            End If
        End Set
    End Property

End Class
