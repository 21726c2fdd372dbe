Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data.Objects.DataClasses

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TpSegmentos")>
<Serializable>
<DataContractAttribute(IsReference:=true)>
Partial Public Class TpSegmentos
    Inherits EntityObject
    
    ''' <summary>
    ''' Create a new TpSegmentos object.
    ''' </summary>
    ''' <param name="id_TpSegmentos">Initial value of the id_TpSegmentos property.</param>
    Public Shared Function CreateTpSegmentos(id_TpSegmentos As Integer) As TpSegmentos
        Dim newTpSegmentos As New TpSegmentos()
        newTpSegmentos.id_TpSegmentos = id_TpSegmentos
        Return newTpSegmentos
    End Function

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property id_TpSegmentos() As Integer
        Get
            Return Me._id_TpSegmentos
        End Get
        Set
            If (Me._id_TpSegmentos <> value) Then
                Me.ReportPropertyChanging("id_TpSegmentos")
                Me._id_TpSegmentos = StructuralObject.SetValidValue(value,"id_TpSegmentos")
                Me.ReportPropertyChanged("id_TpSegmentos")
            End If
        End Set
    End Property
    Private _id_TpSegmentos As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property IdSegmento() As String
        Get
            Return Me._IdSegmento
        End Get
        Set
            Me.ReportPropertyChanging("IdSegmento")
            Me._IdSegmento = StructuralObject.SetValidValue(value,true,"IdSegmento")
            Me.ReportPropertyChanged("IdSegmento")
        End Set
    End Property
    Private _IdSegmento As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property NumOrden() As System.Nullable(Of Integer)
        Get
            Return Me._NumOrden
        End Get
        Set
            Me.ReportPropertyChanging("NumOrden")
            Me._NumOrden = StructuralObject.SetValidValue(value,"NumOrden")
            Me.ReportPropertyChanged("NumOrden")
        End Set
    End Property
    Private _NumOrden As System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property A() As System.Nullable(Of Double)
        Get
            Return Me._A
        End Get
        Set
            Me.ReportPropertyChanging("A")
            Me._A = StructuralObject.SetValidValue(value,"A")
            Me.ReportPropertyChanged("A")
        End Set
    End Property
    Private _A As System.Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property B() As System.Nullable(Of Double)
        Get
            Return Me._B
        End Get
        Set
            Me.ReportPropertyChanging("B")
            Me._B = StructuralObject.SetValidValue(value,"B")
            Me.ReportPropertyChanged("B")
        End Set
    End Property
    Private _B As System.Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property C() As System.Nullable(Of Double)
        Get
            Return Me._C
        End Get
        Set
            Me.ReportPropertyChanging("C")
            Me._C = StructuralObject.SetValidValue(value,"C")
            Me.ReportPropertyChanged("C")
        End Set
    End Property
    Private _C As System.Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property PNI() As String
        Get
            Return Me._PNI
        End Get
        Set
            Me.ReportPropertyChanging("PNI")
            Me._PNI = StructuralObject.SetValidValue(value,true,"PNI")
            Me.ReportPropertyChanged("PNI")
        End Set
    End Property
    Private _PNI As String

End Class
