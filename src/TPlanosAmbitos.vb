' Represents one row of the PLANEAMIENTOModel entity TPlanosAmbitos as an Entity Framework
' EntityObject: an integer key, a separate nullable Id, and nullable text, integer and double
' columns. Each setter hands its value to StructuralObject.SetValidValue and wraps the store
' between ReportPropertyChanging and ReportPropertyChanged, in that order. This lets the context's
' change tracker and any property-change listeners see every assignment. New rows start from
' CreateTPlanosAmbitos, which fills only the key. The class is marked for binary serialization and
' for the DataContractSerializer with reference tracking, so an instance shared within a graph is
' written once.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TPlanosAmbitos")>
<DataContract(IsReference:=True)>
Partial Public Class TPlanosAmbitos
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. As an Integer it holds 0 on a fresh instance until
    ''' CreateTPlanosAmbitos or the key setter assigns it.
    ''' </summary>
    Private _id_TPlanosAmbitos As Integer
    ''' <summary>
    ''' A plain nullable column, separate from the key field above; its mapping sets
    ''' EntityKeyProperty to False.
    ''' </summary>
    Private _Id As Nullable(Of Integer)
    ''' <summary>
    ''' Text fields from here on start as Nothing. Their setters accept Nothing because they pass
    ''' True as the nullability flag to SetValidValue.
    ''' </summary>
    Private _IdAmbito As String
    Private _NumMun As String
    Private _Tipo As String
    Private _NomFich As String
    Private _RutaNomFich As String
    Private _SRS As String
    Private _Huso As Nullable(Of Integer)
    ''' <summary>
    ''' The four extent fields are independent nullable Doubles. No code here ties a minimum to its
    ''' maximum, so xMinE may be set while xMaxE stays Nothing, or may hold a larger value.
    ''' </summary>
    Private _xMinE As Nullable(Of Double)
    Private _xMaxE As Nullable(Of Double)
    Private _yMinE As Nullable(Of Double)
    Private _yMaxE As Nullable(Of Double)
    ''' <summary>
    ''' Stored apart from the extent fields, with no check that this point falls between them.
    ''' </summary>
    Private _xInterior As Nullable(Of Double)
    Private _yInterior As Nullable(Of Double)
    Private _NumVertices As Nullable(Of Integer)
    Private _GrupoDoc As String
    Private _TituloDoc As String
    Private _Año As String
    Private _UrbRus As String

    ''' <summary>
    ''' Factory for a new, unattached entity with only the required key set. Every other column
    ''' stays Nothing, which the mapping allows because all of them are IsNullable:=True. For
    ''' example, CreateTPlanosAmbitos(15) passes 15 through the key setter, sees that it differs
    ''' from the stored 0, and raises the key notifications. CreateTPlanosAmbitos(0) raises none,
    ''' because the guard finds 0 already stored.
    ''' </summary>
    Public Shared Function CreateTPlanosAmbitos(id_TPlanosAmbitos As Integer) As TPlanosAmbitos
        Dim entidad As TPlanosAmbitos = New TPlanosAmbitos()
        entidad.id_TPlanosAmbitos = id_TPlanosAmbitos
        Return entidad
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True makes this the identity Entity Framework uses to match the object to
    ''' its row. DataMember includes it when the DataContractSerializer writes the entity.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property id_TPlanosAmbitos() As Integer
        Get
            Return _id_TPlanosAmbitos
        End Get
        Set(value As Integer)
            ' Reassigning the current key does nothing and reports nothing, so it never marks the
            ' entity modified. A different value goes through ReportPropertyChanging, where Entity
            ' Framework refuses key changes on an entity a context is already tracking.
            If Not (_id_TPlanosAmbitos = value) Then
                ReportPropertyChanging("id_TPlanosAmbitos")
                ' For a non-nullable Integer this returns the value as given; it keeps the key on
                ' the same path as the other setters.
                _id_TPlanosAmbitos = StructuralObject.SetValidValue(value, "id_TPlanosAmbitos")
                ReportPropertyChanged("id_TPlanosAmbitos")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Id() As Nullable(Of Integer)
        Get
            Return _Id
        End Get
        Set(value As Nullable(Of Integer))
            ' Unlike the key setter, there is no equality check here. Assigning the value already
            ' held still raises both notifications and, on a tracked entity, flags Id as modified,
            ' so Id is sent in the next update.
            ReportPropertyChanging("Id")
            ' The Nullable overload stores Nothing as it is, matching IsNullable:=True in the
            ' mapping.
            _Id = StructuralObject.SetValidValue(value, "Id")
            ReportPropertyChanged("Id")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IdAmbito() As String
        Get
            Return _IdAmbito
        End Get
        Set(value As String)
            ReportPropertyChanging("IdAmbito")
            ' The True argument declares Nothing allowed; with False, SetValidValue would throw on
            ' Nothing instead of storing it.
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
    Public Property SRS() As String
        Get
            Return _SRS
        End Get
        Set(value As String)
            ReportPropertyChanging("SRS")
            _SRS = StructuralObject.SetValidValue(value, True, "SRS")
            ReportPropertyChanged("SRS")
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
            ' Each extent bound notifies only for itself. Replacing a whole extent therefore
            ' produces four separate changing/changed pairs, and a listener can observe a moment
            ' where only some bounds are updated.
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
            ' Setting xInterior and yInterior takes two separate steps; between them the pair
            ' holds one new and one old coordinate.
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
            ' Año is text, so no numeric or range check applies here; whatever string is given is
            ' stored.
            _Año = StructuralObject.SetValidValue(value, True, "Año")
            ReportPropertyChanged("Año")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property UrbRus() As String
        Get
            Return _UrbRus
        End Get
        Set(value As String)
            ReportPropertyChanging("UrbRus")
            ' The change tracker uses the name passed to both Report calls to find the mapped
            ' member. It has to stay identical to the property name if either one is renamed.
            _UrbRus = StructuralObject.SetValidValue(value, True, "UrbRus")
            ReportPropertyChanged("UrbRus")
        End Set
    End Property

End Class
