' Defines a second Entity Framework entity, mapped to Tboletines_old in PLANEAMIENTOModel, with
' the same members as Tboletines: an integer key and the nullable strings Tipo, NomFich and
' Extension. Each setter reports its write to the inherited change tracking. CreateTboletines_old
' sets only the key.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Its members match Tboletines, but it is a distinct type whose only shared base is EntityObject.
''' Moving data between the two therefore means copying property by property.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="Tboletines_old")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class Tboletines_old
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new Tboletines_old object.
    '''</summary>
    '''<param name="id_Tboletines_old">Initial value of id_Tboletines_old.</param>
    Public Shared Function CreateTboletines_old(id_Tboletines_old As Integer) As Tboletines_old
        Dim _Tboletines_old As Tboletines_old = New Tboletines_old()
        ' For example, CreateTboletines_old(5) changes the key from 0 to 5 with both
        ' notifications, while CreateTboletines_old(0) raises none.
        _Tboletines_old.id_Tboletines_old = id_Tboletines_old
        Return _Tboletines_old
    End Function

    #End Region
    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_Tboletines_old As Integer
        Get
            Return Me._id_Tboletines_old
        End Get
        Set
            ' Only the key setter compares before writing, so an equal value never reaches the
            ' change tracker.
            If Me._id_Tboletines_old <> value Then
                Me.ReportPropertyChanging("id_Tboletines_old")
                Me._id_Tboletines_old = StructuralObject.SetValidValue(value, "id_Tboletines_old")
                Me.ReportPropertyChanged("id_Tboletines_old")
            End If
        End Set
    End Property
    Private _id_Tboletines_old As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tipo As String
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NomFich As String
        Get
            Return Me._NomFich
        End Get
        Set
            Me.ReportPropertyChanging("NomFich")
            ' This setter has no equality check, so repeating the current NomFich still reports a
            ' change.
            Me._NomFich = StructuralObject.SetValidValue(value, True, "NomFich")
            Me.ReportPropertyChanged("NomFich")
        End Set
    End Property
    Private _NomFich As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Extension As String
        Get
            Return Me._Extension
        End Get
        Set
            Me.ReportPropertyChanging("Extension")
            Me._Extension = StructuralObject.SetValidValue(value, True, "Extension")
            Me.ReportPropertyChanged("Extension")
        End Set
    End Property
    Private _Extension As String

    #End Region

End Class
