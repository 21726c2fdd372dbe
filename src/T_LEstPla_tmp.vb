' Maps one row of the PLANEAMIENTOModel entity T_LEstPla_tmp onto an Entity Framework EntityObject
' keyed by an integer, with nullable string, date, integer and boolean columns. The factory sets
' only the key because no other column here is declared non-nullable. COD in particular accepts
' Nothing, unlike the COD of T_LOrdMun and T_LViasPecuarias. Each setter wraps its write in
' ReportPropertyChanging and ReportPropertyChanged, so an attached context can keep original
' values and flag modified columns. The class declares no navigation properties, so nothing in it
' links the row to another entity.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="T_LEstPla_tmp")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class T_LEstPla_tmp
    Inherits EntityObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new T_LEstPla_tmp object.
    ''' </summary>
    ''' <param name="id_T_LEstPla_tmp">Initial value of id_T_LEstPla_tmp.</param>
    Public Shared Function CreateT_LEstPla_tmp(ByVal id_T_LEstPla_tmp As Integer) As T_LEstPla_tmp
        Dim t_LEstPla_tmp As New T_LEstPla_tmp()
        ' The backing field is 0 at this point, so passing 0 leaves the key setter silent. Any
        ' other value, such as 12, is reported and then stored.
        t_LEstPla_tmp.id_T_LEstPla_tmp = id_T_LEstPla_tmp
        Return t_LEstPla_tmp
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' The equality test in the setter means re-assigning the same key is a no-op. This matters
    ''' because a tracked entity refuses to change its key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_T_LEstPla_tmp As Integer
        Get
            Return Me._id_T_LEstPla_tmp
        End Get
        Set
            If (Me._id_T_LEstPla_tmp <> Value) Then
                Me.ReportPropertyChanging("id_T_LEstPla_tmp")
                Me._id_T_LEstPla_tmp = StructuralObject.SetValidValue(Value, "id_T_LEstPla_tmp")
                Me.ReportPropertyChanged("id_T_LEstPla_tmp")
            End If
        End Set
    End Property
    Private _id_T_LEstPla_tmp As Integer

    ''' <summary>
    ''' The True passed to SetValidValue makes Nothing acceptable. TRA, ORG and COM below follow the
    ''' same rule.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property COD As String
        Get
            Return Me._COD
        End Get
        Set
            Me.ReportPropertyChanging("COD")
            Me._COD = StructuralObject.SetValidValue(Value, True, "COD")
            Me.ReportPropertyChanged("COD")
        End Set
    End Property
    Private _COD As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TRA As String
        Get
            Return Me._TRA
        End Get
        Set
            Me.ReportPropertyChanging("TRA")
            Me._TRA = StructuralObject.SetValidValue(Value, True, "TRA")
            Me.ReportPropertyChanged("TRA")
        End Set
    End Property
    Private _TRA As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ORG As String
        Get
            Return Me._ORG
        End Get
        Set
            Me.ReportPropertyChanging("ORG")
            Me._ORG = StructuralObject.SetValidValue(Value, True, "ORG")
            Me.ReportPropertyChanged("ORG")
        End Set
    End Property
    Private _ORG As String

    ''' <summary>
    ''' Nullable date column. Nothing is a valid value, and this class gives it no default.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FEC As Global.System.Nullable(Of Date)
        Get
            Return Me._FEC
        End Get
        Set
            Me.ReportPropertyChanging("FEC")
            Me._FEC = StructuralObject.SetValidValue(Value, "FEC")
            Me.ReportPropertyChanged("FEC")
        End Set
    End Property
    Private _FEC As Global.System.Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property COM As String
        Get
            Return Me._COM
        End Get
        Set
            Me.ReportPropertyChanging("COM")
            Me._COM = StructuralObject.SetValidValue(Value, True, "COM")
            Me.ReportPropertyChanged("COM")
        End Set
    End Property
    Private _COM As String

    ''' <summary>
    ''' Nullable integer. Readers must allow for Nothing, since neither the factory nor the setter
    ''' supplies a value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NORDENP As Global.System.Nullable(Of Integer)
        Get
            Return Me._NORDENP
        End Get
        Set
            Me.ReportPropertyChanging("NORDENP")
            Me._NORDENP = StructuralObject.SetValidValue(Value, "NORDENP")
            Me.ReportPropertyChanged("NORDENP")
        End Set
    End Property
    Private _NORDENP As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' sel and env hold three states: True, False or Nothing. Code reading them needs to decide how
    ''' Nothing counts, for example with GetValueOrDefault.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property sel As Global.System.Nullable(Of Boolean)
        Get
            Return Me._sel
        End Get
        Set
            ' This runs even when the new value equals the old one, so re-assigning the same value
            ' still marks the column modified on an attached entity.
            Me.ReportPropertyChanging("sel")
            Me._sel = StructuralObject.SetValidValue(Value, "sel")
            Me.ReportPropertyChanged("sel")
        End Set
    End Property
    Private _sel As Global.System.Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property env As Global.System.Nullable(Of Boolean)
        Get
            Return Me._env
        End Get
        Set
            Me.ReportPropertyChanging("env")
            Me._env = StructuralObject.SetValidValue(Value, "env")
            Me.ReportPropertyChanged("env")
        End Set
    End Property
    Private _env As Global.System.Nullable(Of Boolean)

    ''' <summary>
    ''' A second nullable date column, tracked independently of FEC.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property fecEnvio As Global.System.Nullable(Of Date)
        Get
            Return Me._fecEnvio
        End Get
        Set
            Me.ReportPropertyChanging("fecEnvio")
            Me._fecEnvio = StructuralObject.SetValidValue(Value, "fecEnvio")
            Me.ReportPropertyChanged("fecEnvio")
        End Set
    End Property
    Private _fecEnvio As Global.System.Nullable(Of Date)

    #End Region
End Class
