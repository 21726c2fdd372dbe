' Defines an Entity Framework entity of the PLANEAMIENTOModel model, tracked by an object context
' through the EntityObject base class. The string COD is the entity key and the only member that
' cannot be null; every other column is optional. Each setter follows one sequence: announce the
' change, validate and store the value through StructuralObject.SetValidValue, then confirm the
' change, so the tracker can record original and current values. The shared factory builds a
' detached instance with only the key assigned, leaving the other properties at Nothing until a
' caller or a query fills them.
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
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="BoletinAprobaciones")>  _
<Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class BoletinAprobaciones
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new BoletinAprobaciones object.
    '''</summary>
    '''<param name="cOD">Initial value of the COD property.</param>
    Public Shared Function CreateBoletinAprobaciones(cOD As String) As BoletinAprobaciones
        Dim boletin As BoletinAprobaciones = New BoletinAprobaciones()
        ' The factory goes through the COD setter rather than the field, so the key gets the same
        ' checks as any later assignment. Passing Nothing to a fresh instance does not throw: the
        ' field is already Nothing, the comparison finds no difference, and the setter does
        ' nothing.
        boletin.COD = cOD
        Return boletin
    End Function
    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property COD As String
        Get
            ' On an instance made with New instead of the factory, this returns Nothing until a
            ' key is assigned.
            Return Me._COD
        End Get
        Set(value As String)
            ' Only a real change reaches the tracker. Entity Framework rejects edits to the key of
            ' an attached entity, so skipping equal values lets code assign the same key again
            ' without raising an error.
            If (Me._COD <> value) Then
                ' This must run before the field is overwritten, so the tracker can capture the
                ' old value as the original. Swapping it with the assignment would record the new
                ' value as the original.
                Me.ReportPropertyChanging("COD")
                ' Passing false as isNullable makes SetValidValue throw a ConstraintException for
                ' Nothing, so a null key never reaches the field.
                Me._COD = StructuralObject.SetValidValue(value, false, "COD")
                ' Runs only after the field holds the new value, so the entity is marked modified
                ' and listeners read the updated key.
                Me.ReportPropertyChanged("COD")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key, mapped as non-nullable.
    ''' </summary>
    Private _COD As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property CMU As String
        Get
            Return Me._CMU
        End Get
        Set(value As String)
            ' There is no equality check, unlike the key setter. Assigning the value CMU already
            ' holds still raises both notifications, and the property is reported as changed.
            Me.ReportPropertyChanging("CMU")
            ' With isNullable true, SetValidValue accepts Nothing and returns the string
            ' unchanged, so clearing the column is allowed.
            Me._CMU = StructuralObject.SetValidValue(value, true, "CMU")
            Me.ReportPropertyChanged("CMU")
        End Set
    End Property
    Private _CMU As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property MUN As String
        Get
            Return Me._MUN
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("MUN")
            ' Nothing is accepted here too. The name literal must match the model property,
            ' because the tracker looks the member up by that name.
            Me._MUN = StructuralObject.SetValidValue(value, true, "MUN")
            Me.ReportPropertyChanged("MUN")
        End Set
    End Property
    Private _MUN As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property FIG As String
        Get
            Return Me._FIG
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("FIG")
            ' Same three-step order as the other setters; storing before ReportPropertyChanging
            ' would lose the original value.
            Me._FIG = StructuralObject.SetValidValue(value, true, "FIG")
            Me.ReportPropertyChanged("FIG")
        End Set
    End Property
    Private _FIG As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property DEN As String
        Get
            Return Me._DEN
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("DEN")
            ' An empty or null string is stored as given; no trimming or length check happens
            ' here.
            Me._DEN = StructuralObject.SetValidValue(value, true, "DEN")
            Me.ReportPropertyChanged("DEN")
        End Set
    End Property
    Private _DEN As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property EST As String
        Get
            Return Me._EST
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("EST")
            ' The change is reported unconditionally, so repeated identical assignments still mark
            ' the entity modified.
            Me._EST = StructuralObject.SetValidValue(value, true, "EST")
            Me.ReportPropertyChanged("EST")
        End Set
    End Property
    Private _EST As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Expr1 As Nullable(Of Double)
        Get
            Return Me._Expr1
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("Expr1")
            ' The Nullable(Of Double) overload of SetValidValue does no null check. Nothing passes
            ' straight through, and HasValue separates a missing number from zero.
            Me._Expr1 = StructuralObject.SetValidValue(value, "Expr1")
            Me.ReportPropertyChanged("Expr1")
        End Set
    End Property
    Private _Expr1 As Nullable(Of Double)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property sel As Nullable(Of Boolean)
        Get
            Return Me._sel
        End Get
        Set(value As Nullable(Of Boolean))
            Me.ReportPropertyChanging("sel")
            ' Holds three states: True, False, or Nothing when the column is null. In a VB If,
            ' Nothing behaves as not True.
            Me._sel = StructuralObject.SetValidValue(value, "sel")
            Me.ReportPropertyChanged("sel")
        End Set
    End Property
    Private _sel As Nullable(Of Boolean)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property env As Nullable(Of Boolean)
        Get
            Return Me._env
        End Get
        Set(value As Nullable(Of Boolean))
            Me.ReportPropertyChanging("env")
            ' Nothing is stored as is; callers must decide how a null flag is treated.
            Me._env = StructuralObject.SetValidValue(value, "env")
            Me.ReportPropertyChanged("env")
        End Set
    End Property
    Private _env As Nullable(Of Boolean)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Nor As String
        Get
            Return Me._Nor
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Nor")
            ' Optional string column, validated with isNullable true like the others.
            Me._Nor = StructuralObject.SetValidValue(value, true, "Nor")
            Me.ReportPropertyChanged("Nor")
        End Set
    End Property
    Private _Nor As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Expr2 As Nullable(Of Double)
        Get
            Return Me._Expr2
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("Expr2")
            ' Same nullable numeric handling as Expr1: no range or null check is applied.
            Me._Expr2 = StructuralObject.SetValidValue(value, "Expr2")
            Me.ReportPropertyChanged("Expr2")
        End Set
    End Property
    Private _Expr2 As Nullable(Of Double)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Id As Nullable(Of Integer)
        Get
            Return Me._Id
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Id")
            ' Id is not the entity key. It is nullable and has no equality guard, so unlike COD it
            ' may be changed freely on an entity attached to a context.
            Me._Id = StructuralObject.SetValidValue(value, "Id")
            Me.ReportPropertyChanged("Id")
        End Set
    End Property
    ''' <summary>
    ''' Backing field; stays Nothing until assigned or loaded.
    ''' </summary>
    Private _Id As Nullable(Of Integer)

    #End Region

End Class
