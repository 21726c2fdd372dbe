' Defines the Entity Framework entity mapped to TDesAmbito in PLANEAMIENTOModel: an integer key
' with two nullable strings, DesAmb and Pro. Each setter reports its write to the inherited change
' tracking, and the shared factory fills in only the key.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TDesAmbito")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class TDesAmbito
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new TDesAmbito object.
    '''</summary>
    '''<param name="id_TDesAmbito">Initial value of id_TDesAmbito.</param>
    Public Shared Function CreateTDesAmbito(id_TDesAmbito As Integer) As TDesAmbito
        Dim _TDesAmbito As TDesAmbito = New TDesAmbito()
        ' The key is assigned through the property so the guard and notifications apply. An
        ' argument of 0 leaves the instance exactly as it was constructed.
        _TDesAmbito.id_TDesAmbito = id_TDesAmbito
        Return _TDesAmbito
    End Function

    #End Region
    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TDesAmbito As Integer
        Get
            Return Me._id_TDesAmbito
        End Get
        Set
            ' Because of the equality check, assigning the current key raises nothing. Any
            ' different value is reported before and after the write.
            If Me._id_TDesAmbito <> value Then
                Me.ReportPropertyChanging("id_TDesAmbito")
                Me._id_TDesAmbito = StructuralObject.SetValidValue(value, "id_TDesAmbito")
                Me.ReportPropertyChanged("id_TDesAmbito")
            End If
        End Set
    End Property
    Private _id_TDesAmbito As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DesAmb As String
        Get
            Return Me._DesAmb
        End Get
        Set
            Me.ReportPropertyChanging("DesAmb")
            ' True on the string overload lets DesAmb hold Nothing. Only null is checked, so the
            ' text itself is stored as given.
            Me._DesAmb = StructuralObject.SetValidValue(value, True, "DesAmb")
            Me.ReportPropertyChanged("DesAmb")
        End Set
    End Property
    Private _DesAmb As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Pro As String
        Get
            Return Me._Pro
        End Get
        Set
            ' Every assignment to Pro is reported, even one that repeats the current value,
            ' because this setter has no equality check.
            Me.ReportPropertyChanging("Pro")
            Me._Pro = StructuralObject.SetValidValue(value, True, "Pro")
            Me.ReportPropertyChanged("Pro")
        End Set
    End Property
    Private _Pro As String

    #End Region

End Class
