Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data.Objects.DataClasses

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TRutas")>
<Serializable>
<DataContractAttribute(IsReference:=true)>
Partial Public Class TRutas
    Inherits EntityObject
    
    ''' <summary>
    ''' Create a new TRutas object.
    ''' </summary>
    ''' <param name="id_TRutas">Initial value of the id_TRutas property.</param>
    Public Shared Function CreateTRutas(id_TRutas As Integer) As TRutas
        Dim newTRutas As New TRutas()
        newTRutas.id_TRutas = id_TRutas
        Return newTRutas
    End Function

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property id_TRutas() As Integer
        Get
            Return Me._id_TRutas
        End Get
        Set
            If (Me._id_TRutas <> value) Then
                Me.ReportPropertyChanging("id_TRutas")
                Me._id_TRutas = StructuralObject.SetValidValue(value,"id_TRutas")
                Me.ReportPropertyChanged("id_TRutas")
            End If
        End Set
    End Property
    Private _id_TRutas As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property UltAct() As System.Nullable(Of Date)
        Get
            Return Me._UltAct
        End Get
        Set
            Me.ReportPropertyChanging("UltAct")
            Me._UltAct = StructuralObject.SetValidValue(value,"UltAct")
            Me.ReportPropertyChanged("UltAct")
        End Set
    End Property
    Private _UltAct As System.Nullable(Of Date)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property RutaRes2000() As String
        Get
            Return Me._RutaRes2000
        End Get
        Set
            Me.ReportPropertyChanging("RutaRes2000")
            Me._RutaRes2000 = StructuralObject.SetValidValue(value,true,"RutaRes2000")
            Me.ReportPropertyChanged("RutaRes2000")
        End Set
    End Property
    Private _RutaRes2000 As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property RutaRes5000() As String
        Get
            Return Me._RutaRes5000
        End Get
        Set
            Me.ReportPropertyChanging("RutaRes5000")
            Me._RutaRes5000 = StructuralObject.SetValidValue(value,true,"RutaRes5000")
            Me.ReportPropertyChanged("RutaRes5000")
        End Set
    End Property
    Private _RutaRes5000 As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property RutaRes10000() As String
        Get
            Return Me._RutaRes10000
        End Get
        Set
            Me.ReportPropertyChanging("RutaRes10000")
            Me._RutaRes10000 = StructuralObject.SetValidValue(value,true,"RutaRes10000")
            Me.ReportPropertyChanged("RutaRes10000")
        End Set
    End Property
    Private _RutaRes10000 As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property RutaPar500() As String
        Get
            Return Me._RutaPar500
        End Get
        Set
            Me.ReportPropertyChanging("RutaPar500")
            Me._RutaPar500 = StructuralObject.SetValidValue(value,true,"RutaPar500")
            Me.ReportPropertyChanged("RutaPar500")
        End Set
    End Property
    Private _RutaPar500 As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property RutaPar1000() As String
        Get
            Return Me._RutaPar1000
        End Get
        Set
            Me.ReportPropertyChanging("RutaPar1000")
            Me._RutaPar1000 = StructuralObject.SetValidValue(value,true,"RutaPar1000")
            Me.ReportPropertyChanged("RutaPar1000")
        End Set
    End Property
    Private _RutaPar1000 As String

End Class
