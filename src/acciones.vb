' Defines the acciones entity of PLANEAMIENTOModel, tracked by an Entity Framework context through
' EntityObject. The Integer idAccion is the key. Accion, MinutosRepeticion and FechaCreacion are
' required, while Parametros, Respuesta, FechaEjecucion and FechaHoraProgramado may be null. The
' factory takes all four required values, so an instance it returns already satisfies the non-null
' mappings. Every setter reports the change to the tracker around a StructuralObject.SetValidValue
' call.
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
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="acciones")>  _
<Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class acciones
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new acciones object.
    '''</summary>
    '''<param name="idAccion">Initial value of the idAccion property.</param>
    Public Shared Function Createacciones(idAccion As Integer, accion As String, minutosRepeticion As Integer, fechaCreacion As Date) As acciones
        Dim acciones As acciones = New acciones()
        ' Assigning through properties applies each setter's validation. The key comes first, but
        ' order among the others does not matter.
        acciones.idAccion = idAccion
        ' If accion is Nothing, the Accion setter throws a ConstraintException, so the factory
        ' fails before returning.
        acciones.Accion = accion
        acciones.MinutosRepeticion = minutosRepeticion
        acciones.FechaCreacion = fechaCreacion
        Return acciones
    End Function
    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idAccion As Integer
        Get
            ' Defaults to 0 on a new instance, since Integer cannot be Nothing.
            Return Me._idAccion
        End Get
        Set(value As Integer)
            ' A fresh instance already holds 0, so Createacciones(0, ...) leaves idAccion at 0
            ' without any notification. Only a different value reaches the tracker, which rejects
            ' key edits on attached entities.
            If (Me._idAccion <> value) Then
                Me.ReportPropertyChanging("idAccion")
                ' The Integer overload performs no range check, so negative keys are stored as
                ' given.
                Me._idAccion = StructuralObject.SetValidValue(value, "idAccion")
                Me.ReportPropertyChanged("idAccion")
            End If
        End Set
    End Property
    Private _idAccion As Integer
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property Accion As String
        Get
            Return Me._Accion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Accion")
            ' The false argument makes Nothing raise a ConstraintException, matching the
            ' non-nullable mapping.
            Me._Accion = StructuralObject.SetValidValue(value, false, "Accion")
            Me.ReportPropertyChanged("Accion")
        End Set
    End Property
    Private _Accion As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Parametros As String
        Get
            Return Me._Parametros
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Parametros")
            ' Nullable string: Nothing is accepted and stored unchanged.
            Me._Parametros = StructuralObject.SetValidValue(value, true, "Parametros")
            Me.ReportPropertyChanged("Parametros")
        End Set
    End Property
    Private _Parametros As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Respuesta As String
        Get
            Return Me._Respuesta
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Respuesta")
            ' Reported on every assignment, even when the text is identical.
            Me._Respuesta = StructuralObject.SetValidValue(value, true, "Respuesta")
            Me.ReportPropertyChanged("Respuesta")
        End Set
    End Property
    Private _Respuesta As String
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property FechaEjecucion As Nullable(Of Date)
        Get
            Return Me._FechaEjecucion
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaEjecucion")
            ' The Nullable(Of Date) overload passes Nothing straight through, leaving HasValue
            ' False.
            Me._FechaEjecucion = StructuralObject.SetValidValue(value, "FechaEjecucion")
            Me.ReportPropertyChanged("FechaEjecucion")
        End Set
    End Property
    Private _FechaEjecucion As Nullable(Of Date)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property FechaHoraProgramado As Nullable(Of Date)
        Get
            Return Me._FechaHoraProgramado
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaHoraProgramado")
            ' Stored without comparison against FechaEjecucion or any other date; no ordering
            ' between them is enforced here.
            Me._FechaHoraProgramado = StructuralObject.SetValidValue(value, "FechaHoraProgramado")
            Me.ReportPropertyChanged("FechaHoraProgramado")
        End Set
    End Property
    Private _FechaHoraProgramado As Nullable(Of Date)
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property MinutosRepeticion As Integer
        Get
            Return Me._MinutosRepeticion
        End Get
        Set(value As Integer)
            Me.ReportPropertyChanging("MinutosRepeticion")
            ' Any Integer is accepted, including zero and negatives, because SetValidValue does
            ' not check ranges for value types.
            Me._MinutosRepeticion = StructuralObject.SetValidValue(value, "MinutosRepeticion")
            Me.ReportPropertyChanged("MinutosRepeticion")
        End Set
    End Property
    Private _MinutosRepeticion As Integer
    
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property FechaCreacion As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set(value As Date)
            Me.ReportPropertyChanging("FechaCreacion")
            ' Non-nullable Date: if never assigned, the field keeps the default Date value rather
            ' than Nothing.
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date

    #End Region

End Class
