' Holds one row of the PLANEAMIENTOModel entity TPlanosAmbitosPEPE as an Entity Framework
' EntityObject, with an integer key and nullable text, integer and double columns. Its columns
' match TPlanosAmbitos except that it has no Id or SRS and adds Mes. The two are still distinct
' entity types with separate keys and no link between them in this code. Setters validate through
' StructuralObject.SetValidValue and report each change before and after the store.
' CreateTPlanosAmbitosPEPE is the factory that sets the key.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TPlanosAmbitosPEPE")>
<DataContract(IsReference:=True)>
Partial Public Class TPlanosAmbitosPEPE
    Inherits EntityObject

    ''' <summary>
    ''' Key backing field. It stays 0 until assigned, so 0 is the key an entity carries if nothing
    ''' sets it.
    ''' </summary>
    Private _id_TPlanosAmbitosPEPE As Integer
    ''' <summary>
    ''' Text columns start as Nothing. Each setter passes True to SetValidValue, so Nothing stays a
    ''' legal value.
    ''' </summary>
    Private _IdAmbito As String
    Private _NumMun As String
    Private _Tipo As String
    Private _NomFich As String
    Private _RutaNomFich As String
    ''' <summary>
    ''' A nullable Integer whose setter makes no range check.
    ''' </summary>
    Private _Huso As Nullable(Of Integer)
    ''' <summary>
    ''' Extent bounds are independent nullable Doubles; nothing ensures that xMinE is at most xMaxE
    ''' or that both are set together.
    ''' </summary>
    Private _xMinE As Nullable(Of Double)
    Private _xMaxE As Nullable(Of Double)
    Private _yMinE As Nullable(Of Double)
    Private _yMaxE As Nullable(Of Double)
    Private _xInterior As Nullable(Of Double)
    Private _yInterior As Nullable(Of Double)
    Private _NumVertices As Nullable(Of Integer)
    Private _GrupoDoc As String
    Private _TituloDoc As String
    Private _Año As String
    ''' <summary>
    ''' Mes is text, like Año; no numeric or range check applies to it.
    ''' </summary>
    Private _Mes As String

    ''' <summary>
    ''' Only the key is set; the other columns stay Nothing, which the mapping permits. For example,
    ''' CreateTPlanosAmbitosPEPE(3) stores 3 and raises the key notifications.
    ''' CreateTPlanosAmbitosPEPE(0) raises none, because the setter's guard sees 0 already stored.
    ''' </summary>
    Public Shared Function CreateTPlanosAmbitosPEPE(id_TPlanosAmbitosPEPE As Integer) As TPlanosAmbitosPEPE
        Dim entidad As TPlanosAmbitosPEPE = New TPlanosAmbitosPEPE()
        entidad.id_TPlanosAmbitosPEPE = id_TPlanosAmbitosPEPE
        Return entidad
    End Function

    ''' <summary>
    ''' The key mapping: non-nullable, and used by Entity Framework to identify the row and by
    ''' DataContract serialization as a member.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property id_TPlanosAmbitosPEPE() As Integer
        Get
            Return _id_TPlanosAmbitosPEPE
        End Get
        Set(value As Integer)
            ' Only a different value gets past this check; repeating the current key changes
            ' nothing and reports nothing. A real change on a tracked entity is rejected by Entity
            ' Framework inside ReportPropertyChanging.
            If Not (_id_TPlanosAmbitosPEPE = value) Then
                ReportPropertyChanging("id_TPlanosAmbitosPEPE")
                _id_TPlanosAmbitosPEPE = StructuralObject.SetValidValue(value, "id_TPlanosAmbitosPEPE")
                ReportPropertyChanged("id_TPlanosAmbitosPEPE")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IdAmbito() As String
        Get
            Return _IdAmbito
        End Get
        Set(value As String)
            ' Non-key setters report without comparing old and new values. Even an unchanged
            ' assignment therefore flags the property as modified on a tracked entity and adds it
            ' to the next update.
            ReportPropertyChanging("IdAmbito")
            _IdAmbito = StructuralObject.SetValidValue(value, True, "IdAmbito")
            ReportPropertyChanged("IdAmbito")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set(value As String)
            ReportPropertyChanging("NumMun")
            _NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(value As String)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NomFich() As String
        Get
            Return _NomFich
        End Get
        Set(value As String)
            ReportPropertyChanging("NomFich")
            _NomFich = StructuralObject.SetValidValue(value, True, "NomFich")
            ReportPropertyChanged("NomFich")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property RutaNomFich() As String
        Get
            Return _RutaNomFich
        End Get
        Set(value As String)
            ReportPropertyChanging("RutaNomFich")
            _RutaNomFich = StructuralObject.SetValidValue(value, True, "RutaNomFich")
            ReportPropertyChanged("RutaNomFich")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Huso() As Nullable(Of Integer)
        Get
            Return _Huso
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Huso")
            ' The Nullable overload of SetValidValue stores Nothing unchanged, which
            ' IsNullable:=True permits.
            _Huso = StructuralObject.SetValidValue(value, "Huso")
            ReportPropertyChanged("Huso")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property xMinE() As Nullable(Of Double)
        Get
            Return _xMinE
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("xMinE")
            ' Each bound raises its own pair of notifications, so updating all four extent values
            ' means four separate changes.
            _xMinE = StructuralObject.SetValidValue(value, "xMinE")
            ReportPropertyChanged("xMinE")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property xMaxE() As Nullable(Of Double)
        Get
            Return _xMaxE
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("xMaxE")
            _xMaxE = StructuralObject.SetValidValue(value, "xMaxE")
            ReportPropertyChanged("xMaxE")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property yMinE() As Nullable(Of Double)
        Get
            Return _yMinE
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("yMinE")
            _yMinE = StructuralObject.SetValidValue(value, "yMinE")
            ReportPropertyChanged("yMinE")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property yMaxE() As Nullable(Of Double)
        Get
            Return _yMaxE
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("yMaxE")
            _yMaxE = StructuralObject.SetValidValue(value, "yMaxE")
            ReportPropertyChanged("yMaxE")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property xInterior() As Nullable(Of Double)
        Get
            Return _xInterior
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("xInterior")
            ' xInterior and yInterior are assigned one at a time, with no check against the extent
            ' fields.
            _xInterior = StructuralObject.SetValidValue(value, "xInterior")
            ReportPropertyChanged("xInterior")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property yInterior() As Nullable(Of Double)
        Get
            Return _yInterior
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("yInterior")
            _yInterior = StructuralObject.SetValidValue(value, "yInterior")
            ReportPropertyChanged("yInterior")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumVertices() As Nullable(Of Integer)
        Get
            Return _NumVertices
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumVertices")
            _NumVertices = StructuralObject.SetValidValue(value, "NumVertices")
            ReportPropertyChanged("NumVertices")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property GrupoDoc() As String
        Get
            Return _GrupoDoc
        End Get
        Set(value As String)
            ReportPropertyChanging("GrupoDoc")
            _GrupoDoc = StructuralObject.SetValidValue(value, True, "GrupoDoc")
            ReportPropertyChanged("GrupoDoc")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TituloDoc() As String
        Get
            Return _TituloDoc
        End Get
        Set(value As String)
            ReportPropertyChanging("TituloDoc")
            _TituloDoc = StructuralObject.SetValidValue(value, True, "TituloDoc")
            ReportPropertyChanged("TituloDoc")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Año() As String
        Get
            Return _Año
        End Get
        Set(value As String)
            ReportPropertyChanging("Año")
            _Año = StructuralObject.SetValidValue(value, True, "Año")
            ReportPropertyChanged("Año")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Mes() As String
        Get
            Return _Mes
        End Get
        Set(value As String)
            ReportPropertyChanging("Mes")
            ' The text passed to both Report calls must match the property name, since the change
            ' tracker finds the mapped member by it.
            _Mes = StructuralObject.SetValidValue(value, True, "Mes")
            ReportPropertyChanged("Mes")
        End Set
    End Property

End Class
