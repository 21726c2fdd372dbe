' Maps one row of the PLANEAMIENTOModel entity TAmbitos onto an Entity Framework EntityObject,
' with an integer key, several nullable string columns and one nullable integer. Every setter
' brackets its write with ReportPropertyChanging and ReportPropertyChanged, so an attached object
' context can record the original value and mark the column modified for SaveChanges. The shared
' factory builds a detached instance with only the key set, and the other columns start as
' Nothing. The DataContract attribute with IsReference lets the same object travel through
' WCF-style serialization with its reference identity preserved.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TAmbitos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class TAmbitos
    Inherits EntityObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new TAmbitos object.
    ''' </summary>
    ''' <param name="id_TAmbitos">Initial value of id_TAmbitos.</param>
    Public Shared Function CreateTAmbitos(ByVal id_TAmbitos As Integer) As TAmbitos
        ' The new instance belongs to no context, so setting its key below is not blocked by the
        ' rule that a tracked entity may not change its key.
        Dim tAmbitos As New TAmbitos()
        ' This goes through the key setter, and the field starts at 0. CreateTAmbitos(0) therefore
        ' skips both notifications, while CreateTAmbitos(7) reports the change and stores 7.
        tAmbitos.id_TAmbitos = id_TAmbitos
        Return tAmbitos
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' Only the key setter compares before writing. Assigning the current key again does nothing,
    ''' which keeps an attached entity from reporting a key change it would reject.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TAmbitos As Integer
        Get
            Return Me._id_TAmbitos
        End Get
        Set
            If (Me._id_TAmbitos <> Value) Then
                ' Reporting before the write lets the change tracker capture the old value, and
                ' the ReportPropertyChanged call after it flags the property as modified.
                Me.ReportPropertyChanging("id_TAmbitos")
                Me._id_TAmbitos = StructuralObject.SetValidValue(Value, "id_TAmbitos")
                Me.ReportPropertyChanged("id_TAmbitos")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key. As an Integer it holds 0 until assigned.
    ''' </summary>
    Private _id_TAmbitos As Integer

    ''' <summary>
    ''' This column setter and the ones after it have no equality guard, so assigning the value the
    ''' property already holds still runs both notifications.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IdMun As String
        Get
            Return Me._IdMun
        End Get
        Set
            Me.ReportPropertyChanging("IdMun")
            ' Passing True declares the column nullable, so Nothing is stored as given instead of
            ' raising a ConstraintException.
            Me._IdMun = StructuralObject.SetValidValue(Value, True, "IdMun")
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
            Me._OrdMun = StructuralObject.SetValidValue(Value, True, "OrdMun")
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
            Me._Mun = StructuralObject.SetValidValue(Value, True, "Mun")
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
            Me._Amb = StructuralObject.SetValidValue(Value, True, "Amb")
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
            Me._ProAmb = StructuralObject.SetValidValue(Value, True, "ProAmb")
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
            Me._Año = StructuralObject.SetValidValue(Value, True, "Año")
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
            Me._Esc = StructuralObject.SetValidValue(Value, True, "Esc")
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
            Me._Sit = StructuralObject.SetValidValue(Value, True, "Sit")
            Me.ReportPropertyChanged("Sit")
        End Set
    End Property
    Private _Sit As String

    ''' <summary>
    ''' Nullable integer column. Nothing is accepted and represents a missing value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BitControl As Global.System.Nullable(Of Integer)
        Get
            Return Me._BitControl
        End Get
        Set
            Me.ReportPropertyChanging("BitControl")
            Me._BitControl = StructuralObject.SetValidValue(Value, "BitControl")
            Me.ReportPropertyChanged("BitControl")
        End Set
    End Property
    Private _BitControl As Global.System.Nullable(Of Integer)

    #End Region
End Class
