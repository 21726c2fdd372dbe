''' <summary>
''' An Entity Framework entity class whose one mapped member is the integer key idLog. Createlogs
''' sets that key through the property, and the setter reports each real change to EF's change
''' tracking.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="logs")>
<DataContract(IsReference:=True)>
Public Class logs
    Inherits EntityObject

    Private _idLog As Integer

    Public Shared Function Createlogs(idLog As Integer) As logs
        Dim o As New logs()
        o.idLog = idLog
        Return o
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idLog() As Integer
        Get
            Return _idLog
        End Get
        Set(value As Integer)
            ' Re-assigning the current key raises no change notification.
            If Not (_idLog = value) Then
                ReportPropertyChanging("idLog")
                _idLog = StructuralObject.SetValidValue(value, "idLog")
                ReportPropertyChanged("idLog")
            End If
        End Set
    End Property

End Class
