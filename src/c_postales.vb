' Defines the c_postales entity of PLANEAMIENTOModel, an Entity Framework EntityObject keyed by
' the Integer id_c_postales. Seven optional string columns, F1 through F7, follow the key. All
' seven share one setter pattern: notify the tracker that a change is coming, store the value
' through StructuralObject.SetValidValue with nulls allowed, then notify that it changed. The
' factory returns an unattached instance with only the key set and every string column at Nothing.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="c_postales")>  _
<Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class c_postales
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new c_postales object.
    '''</summary>
    '''<param name="id_c_postales">Initial value of the id_c_postales property.</param>
    Public Shared Function Createc_postales(id_c_postales As Integer) As c_postales
        Dim c_postales As c_postales = New c_postales()
        ' Goes through the key setter. Because a new instance already holds 0, passing 0 leaves
        ' the key unchanged and raises no notifications.
        c_postales.id_c_postales = id_c_postales
        Return c_postales
    End Function
    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property id_c_postales As Integer
        Get
            ' Integer key; it is 0, not Nothing, before assignment.
            Return Me._id_c_postales
        End Get
        Set(value As Integer)
            ' Equal values are skipped so that re-assigning the same key on a tracked entity does
            ' not reach the tracker, which refuses key changes once attached.
            If (Me._id_c_postales <> value) Then
                Me.ReportPropertyChanging("id_c_postales")
                ' The Integer overload applies no range check, so any value, including negatives,
                ' becomes the key.
                Me._id_c_postales = StructuralObject.SetValidValue(value, "id_c_postales")
                Me.ReportPropertyChanged("id_c_postales")
            End If
        End Set
    End Property
    Private _id_c_postales As Integer
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property F1 As String
        Get
            Return Me._F1
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("F1")
            ' With isNullable true, Nothing is accepted and stored, clearing the column.
            Me._F1 = StructuralObject.SetValidValue(value, true, "F1")
            Me.ReportPropertyChanged("F1")
        End Set
    End Property
    Private _F1 As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property F2 As String
        Get
            Return Me._F2
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("F2")
            ' No equality guard, so setting the current value again still reports a change.
            Me._F2 = StructuralObject.SetValidValue(value, true, "F2")
            Me.ReportPropertyChanged("F2")
        End Set
    End Property
    Private _F2 As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property F3 As String
        Get
            Return Me._F3
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("F3")
            ' The tracker is told before the field is overwritten, so it can keep the old value as
            ' the original.
            Me._F3 = StructuralObject.SetValidValue(value, true, "F3")
            Me.ReportPropertyChanged("F3")
        End Set
    End Property
    Private _F3 As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property F4 As String
        Get
            Return Me._F4
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("F4")
            ' The literal passed to the notifications must equal the property name in the model,
            ' because the tracker finds the member by that name.
            Me._F4 = StructuralObject.SetValidValue(value, true, "F4")
            Me.ReportPropertyChanged("F4")
        End Set
    End Property
    Private _F4 As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property F5 As String
        Get
            Return Me._F5
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("F5")
            ' Strings are stored exactly as passed; no trimming or length check happens here.
            Me._F5 = StructuralObject.SetValidValue(value, true, "F5")
            Me.ReportPropertyChanged("F5")
        End Set
    End Property
    Private _F5 As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property F6 As String
        Get
            Return Me._F6
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("F6")
            ' Same announce, store, confirm order as the other columns; storing first would lose
            ' the original value.
            Me._F6 = StructuralObject.SetValidValue(value, true, "F6")
            Me.ReportPropertyChanged("F6")
        End Set
    End Property
    Private _F6 As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property F7 As String
        Get
            Return Me._F7
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("F7")
            ' Stored as given, and the modification is reported even when the value is unchanged.
            Me._F7 = StructuralObject.SetValidValue(value, true, "F7")
            Me.ReportPropertyChanged("F7")
        End Set
    End Property
    Private _F7 As String

    #End Region

End Class
