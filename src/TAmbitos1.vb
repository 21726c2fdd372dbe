' Defines an Entity Framework entity mapped to the TAmbitos1 type of the PLANEAMIENTOModel
' conceptual model. It holds an integer key, seven nullable strings and one nullable integer. Each
' setter places its field write between ReportPropertyChanging and ReportPropertyChanged, in that
' order, so the change tracking inherited from EntityObject sees the value before and after it
' changes. Each setter also passes the value through StructuralObject.SetValidValue. The shared
' factory builds an instance with only the key set, and every other property stays Nothing until
' something assigns it.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Serializable allows binary serialization. IsReference on the data contract makes
''' DataContractSerializer keep object identity, so an instance reached twice in a graph is written
''' once and referenced after that.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TAmbitos1")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class TAmbitos1
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new TAmbitos1 object.
    '''</summary>
    '''<param name="id_TAmbitos1">Initial value of id_TAmbitos1.</param>
    Public Shared Function CreateTAmbitos1(id_TAmbitos1 As Integer) As TAmbitos1
        ' The key is assigned through the property, not the field, so the key guard applies. For
        ' example, CreateTAmbitos1(7) moves the field from 0 to 7 and fires both notifications.
        ' CreateTAmbitos1(0) equals the default, so the guard skips the notifications and the
        ' field stays 0.
        Dim _TAmbitos1 As TAmbitos1 = New TAmbitos1()
        _TAmbitos1.id_TAmbitos1 = id_TAmbitos1
        Return _TAmbitos1
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty marks this as the identity the object context uses for the entity, and
    ''' IsNullable False means the mapped value can't be null.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TAmbitos1 As Integer
        Get
            Return Me._id_TAmbitos1
        End Get
        Set
            ' Assigning the key it already has raises nothing. This keeps a redundant assignment
            ' away from the change tracker, which can reject key edits on an entity it already
            ' tracks.
            If Me._id_TAmbitos1 <> value Then
                Me.ReportPropertyChanging("id_TAmbitos1")
                Me._id_TAmbitos1 = StructuralObject.SetValidValue(value, "id_TAmbitos1")
                Me.ReportPropertyChanged("id_TAmbitos1")
            End If
        End Set
    End Property
    Private _id_TAmbitos1 As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IdMun As String
        Get
            Return Me._IdMun
        End Get
        Set
            ' Unlike the key setter, this setter has no equality check, so every assignment
            ' reports a change to the tracker, even one that repeats the current value.
            Me.ReportPropertyChanging("IdMun")
            ' The True argument lets the string be Nothing, which matches IsNullable=True on the
            ' attribute. With False, SetValidValue would throw on a null string.
            Me._IdMun = StructuralObject.SetValidValue(value, True, "IdMun")
            Me.ReportPropertyChanged("IdMun")
        End Set
    End Property
    Private _IdMun As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property OrdMun As String
        Get
            Return Me._OrdMun
        End Get
        Set
            Me.ReportPropertyChanging("OrdMun")
            Me._OrdMun = StructuralObject.SetValidValue(value, True, "OrdMun")
            Me.ReportPropertyChanged("OrdMun")
        End Set
    End Property
    Private _OrdMun As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Mun As String
        Get
            Return Me._Mun
        End Get
        Set
            Me.ReportPropertyChanging("Mun")
            Me._Mun = StructuralObject.SetValidValue(value, True, "Mun")
            Me.ReportPropertyChanged("Mun")
        End Set
    End Property
    Private _Mun As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Amb As String
        Get
            Return Me._Amb
        End Get
        Set
            Me.ReportPropertyChanging("Amb")
            Me._Amb = StructuralObject.SetValidValue(value, True, "Amb")
            Me.ReportPropertyChanged("Amb")
        End Set
    End Property
    Private _Amb As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ProAmb As String
        Get
            Return Me._ProAmb
        End Get
        Set
            Me.ReportPropertyChanging("ProAmb")
            Me._ProAmb = StructuralObject.SetValidValue(value, True, "ProAmb")
            Me.ReportPropertyChanged("ProAmb")
        End Set
    End Property
    Private _ProAmb As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Año As String
        Get
            Return Me._Año
        End Get
        Set
            Me.ReportPropertyChanging("Año")
            Me._Año = StructuralObject.SetValidValue(value, True, "Año")
            Me.ReportPropertyChanged("Año")
        End Set
    End Property
    Private _Año As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Esc As String
        Get
            Return Me._Esc
        End Get
        Set
            Me.ReportPropertyChanging("Esc")
            Me._Esc = StructuralObject.SetValidValue(value, True, "Esc")
            Me.ReportPropertyChanged("Esc")
        End Set
    End Property
    Private _Esc As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Sit As String
        Get
            Return Me._Sit
        End Get
        Set
            Me.ReportPropertyChanging("Sit")
            Me._Sit = StructuralObject.SetValidValue(value, True, "Sit")
            Me.ReportPropertyChanged("Sit")
        End Set
    End Property
    Private _Sit As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BitControl As System.Nullable(Of Integer)
        Get
            Return Me._BitControl
        End Get
        Set
            Me.ReportPropertyChanging("BitControl")
            ' For a nullable integer, SetValidValue takes no nullability flag, and Nothing is
            ' stored as it is.
            Me._BitControl = StructuralObject.SetValidValue(value, "BitControl")
            Me.ReportPropertyChanged("BitControl")
        End Set
    End Property
    Private _BitControl As System.Nullable(Of Integer)

    #End Region

End Class
