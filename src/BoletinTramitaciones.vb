' Defines a second Entity Framework entity of PLANEAMIENTOModel with the same columns and setter
' logic as BoletinAprobaciones, but mapped under its own entity name. COD is the non-nullable
' string key; all other scalars accept null. Every setter notifies the change tracker before and
' after storing a value passed through StructuralObject.SetValidValue, which is how a context
' learns that a column changed. The factory returns a new, unattached instance with only the key
' set, and the remaining properties stay Nothing until assigned or loaded by a query.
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
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="BoletinTramitaciones")>  _
<Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class BoletinTramitaciones
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new BoletinTramitaciones object.
    '''</summary>
    '''<param name="cOD">Initial value of the COD property.</param>
    Public Shared Function CreateBoletinTramitaciones(cOD As String) As BoletinTramitaciones
        Dim boletin As BoletinTramitaciones = New BoletinTramitaciones()
        ' Routing through the property keeps the factory subject to the key validation. If cOD is
        ' Nothing, the guard in the setter sees no change from the default and skips validation,
        ' so the key silently stays Nothing.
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
            ' Returns Nothing on an instance created with New until a key is assigned.
            Return Me._COD
        End Get
        Set(value As String)
            ' Skipping equal values keeps re-assignment of the current key from reaching the
            ' tracker. Entity Framework treats an edit of an attached entity's key as an error.
            If (Me._COD <> value) Then
                ' The tracker needs the old value before it is replaced; this call must precede
                ' the assignment.
                Me.ReportPropertyChanging("COD")
                ' The false argument rejects Nothing with a ConstraintException, enforcing the
                ' non-nullable key mapping.
                Me._COD = StructuralObject.SetValidValue(value, false, "COD")
                ' The field already holds the new value here, so the modification is recorded with
                ' the right current value.
                Me.ReportPropertyChanged("COD")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Key backing field, non-nullable in the model.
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
            ' No equality guard, so assigning the same string again still reports a change and
            ' marks the entity modified.
            Me.ReportPropertyChanging("CMU")
            ' isNullable is true, so Nothing is accepted and stored unchanged.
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
            ' The literal passed to both notifications must equal the property name in the model,
            ' or the tracker cannot find the member.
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
            ' Order matters: announce, store, confirm; the same sequence holds for every setter in
            ' the class.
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
            ' The string is stored exactly as passed; there is no length or format check here.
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
            ' Reported even when the value is unchanged, because no comparison precedes the
            ' notifications.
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
            ' The Nullable(Of Double) overload performs no null check; Nothing means no value and
            ' stays distinct from zero.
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
            ' Three-valued: True, False, or Nothing. Code that tests it in an If sees Nothing as
            ' not True.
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
            ' A null flag is kept as Nothing rather than being turned into False.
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
            ' Nullable string column handled with the same validate-and-notify steps.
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
            ' Like Expr1, any Double or Nothing is stored without a range check.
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
            ' Id is not the key: it may be null and has no change guard, so it can be reassigned
            ' on a tracked entity, unlike COD.
            Me._Id = StructuralObject.SetValidValue(value, "Id")
            Me.ReportPropertyChanged("Id")
        End Set
    End Property
    ''' <summary>
    ''' Backing field; Nothing until set or loaded.
    ''' </summary>
    Private _Id As Nullable(Of Integer)

    #End Region

End Class
