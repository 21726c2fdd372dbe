''' <summary>
''' An Entity Framework entity class whose one mapped member is the integer key id_DOCUDIGR.
''' CreateDOCUDIGR builds an instance with that key set through the property, and the setter reports
''' each actual change to EF's change tracking.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="DOCUDIGR")>
<DataContract(IsReference:=True)>
Public Class DOCUDIGR
    Inherits EntityObject

    Private _id_DOCUDIGR As Integer

    Public Shared Function CreateDOCUDIGR(id_DOCUDIGR As Integer) As DOCUDIGR
        Dim o As New DOCUDIGR()
        o.id_DOCUDIGR = id_DOCUDIGR
        Return o
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property id_DOCUDIGR() As Integer
        Get
            Return _id_DOCUDIGR
        End Get
        Set(value As Integer)
            ' Assigning the value the key already holds skips both notifications, so EF records no
            ' change for it.
            If Not (_id_DOCUDIGR = value) Then
                ReportPropertyChanging("id_DOCUDIGR")
                _id_DOCUDIGR = StructuralObject.SetValidValue(value, "id_DOCUDIGR")
                ReportPropertyChanged("id_DOCUDIGR")
            End If
        End Set
    End Property

End Class
