Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data.Objects.DataClasses

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TpVerticesASC")>
<Serializable>
<DataContractAttribute(IsReference:=true)>
Partial Public Class TpVerticesASC
    Inherits EntityObject
    
    ''' <summary>
    ''' Create a new TpVerticesASC object.
    ''' </summary>
    ''' <param name="id_TpVerticesASC">Initial value of the id_TpVerticesASC property.</param>
    Public Shared Function CreateTpVerticesASC(id_TpVerticesASC As Integer) As TpVerticesASC
        Dim newTpVerticesASC As New TpVerticesASC()
        newTpVerticesASC.id_TpVerticesASC = id_TpVerticesASC
        Return newTpVerticesASC
    End Function

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property id_TpVerticesASC() As Integer
        Get
            Return Me._id_TpVerticesASC
        End Get
        Set
            If (Me._id_TpVerticesASC <> value) Then
                Me.ReportPropertyChanging("id_TpVerticesASC")
                Me._id_TpVerticesASC = StructuralObject.SetValidValue(value,"id_TpVerticesASC")
                Me.ReportPropertyChanged("id_TpVerticesASC")
            End If
        End Set
    End Property
    Private _id_TpVerticesASC As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property IdVertice() As String
        Get
            Return Me._IdVertice
        End Get
        Set
            Me.ReportPropertyChanging("IdVertice")
            Me._IdVertice = StructuralObject.SetValidValue(value,true,"IdVertice")
            Me.ReportPropertyChanged("IdVertice")
        End Set
    End Property
    Private _IdVertice As String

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
    Public Property xMenor() As System.Nullable(Of Double)
        Get
            Return Me._xMenor
        End Get
        Set
            Me.ReportPropertyChanging("xMenor")
            Me._xMenor = StructuralObject.SetValidValue(value,"xMenor")
            Me.ReportPropertyChanged("xMenor")
        End Set
    End Property
    Private _xMenor As System.Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property xMayor() As System.Nullable(Of Double)
        Get
            Return Me._xMayor
        End Get
        Set
            Me.ReportPropertyChanging("xMayor")
            Me._xMayor = StructuralObject.SetValidValue(value,"xMayor")
            Me.ReportPropertyChanged("xMayor")
        End Set
    End Property
    Private _xMayor As System.Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property yMenor() As System.Nullable(Of Double)
        Get
            Return Me._yMenor
        End Get
        Set
            Me.ReportPropertyChanging("yMenor")
            Me._yMenor = StructuralObject.SetValidValue(value,"yMenor")
            Me.ReportPropertyChanged("yMenor")
        End Set
    End Property
    Private _yMenor As System.Nullable(Of Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property yMayor() As System.Nullable(Of Double)
        Get
            Return Me._yMayor
        End Get
        Set
            Me.ReportPropertyChanging("yMayor")
            Me._yMayor = StructuralObject.SetValidValue(value,"yMayor")
            Me.ReportPropertyChanged("yMayor")
        End Set
    End Property
    Private _yMayor As System.Nullable(Of Double)

End Class
