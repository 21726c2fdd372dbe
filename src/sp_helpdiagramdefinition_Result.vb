' Carries a nullable integer and a byte array as an Entity Framework complex type. Each setter
' runs the same hook, report, validate, report, hook sequence, and on a ComplexObject the reports
' are passed to the entity that contains it.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<EdmComplexTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="sp_helpdiagramdefinition_Result")> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class sp_helpdiagramdefinition_Result
    Inherits ComplexObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property version() As Nullable(Of Integer)
        Get
            Return Me._version
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.Onversion_Changing(value)
            Me.ReportPropertyChanging("version")
            ' The Nullable Integer overload takes no flag, so Nothing stays Nothing.
            Me._version = StructuralObject.SetValidValue(value, "version")
            Me.ReportPropertyChanged("version")
            Me.Onversion_Changed()
        End Set
    End Property
    Private _version As Nullable(Of Integer)
    Partial Private Sub Onversion_Changing(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub Onversion_Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property definition() As Byte()
        Get
            ' Unlike the other getters in these types, this one does not return the field directly
            ' but passes it through StructuralObject.GetValidValue.
            Return StructuralObject.GetValidValue(Me._definition)
        End Get
        Set(ByVal value As Byte())
            Me.OndefinitionChanging(value)
            Me.ReportPropertyChanging("definition")
            ' True marks definition as nullable, so Nothing is accepted. A zero-length array is
            ' not Nothing and is kept as an empty value.
            Me._definition = StructuralObject.SetValidValue(value, True, "definition")
            Me.ReportPropertyChanged("definition")
            Me.OndefinitionChanged()
        End Set
    End Property
    Private _definition As Byte()
    Partial Private Sub OndefinitionChanging(ByVal value As Byte())
    End Sub
    Partial Private Sub OndefinitionChanged()
    End Sub

End Class
