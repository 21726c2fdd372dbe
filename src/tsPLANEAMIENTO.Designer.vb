Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

''' <summary>
''' Clase de entidades de .NET Framework para el tipo 'TNewCartografia' definido en el modelo 'PLANEAMIENTOModel'
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TNewCartografia"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class TNewCartografia
    Inherits EntityObject
    
    Private _id_TNewCartografia As Integer
    
    Private _IdNewCart As Nullable(Of Integer)
    
    Private _CodMun As String
    
    Private _Mun As String
    
    Private _Ambito As String
    
    Private _SiglaAmbito As String
    
    Private _Orden As String
    
    Private _Nucleo As String
    
    Private _Fuente As String
    
    Private _Tipo As String
    
    Private _SiglaTipo As String
    
    Private _OrdenPresentacion As Nullable(Of Double)
    
    Private _Formato As String
    
    Private _Extension As String
    
    Private _Escala As Nullable(Of Integer)
    
    Private _SRS As String
    
    Private _EPSG As Nullable(Of Integer)
    
    Private _Fecha As Nullable(Of Date)
    
    Private _FechaVuelo As Nullable(Of Date)
    
    Private _DescriptivoArchivo As String
    
    Private _NombreArchivo As String
    
    Private _GeoRef As Nullable(Of Boolean)
    
    Private _Bytes As Nullable(Of Integer)
    
    Private _RelativoFecha As String
    
    '''<summary>
    '''Crear un objeto TNewCartografia
    '''</summary>
    '''<param name="id_TNewCartografia">Valor inicial de la propiedad id_TNewCartografia</param>
    Public Shared Function CreateTNewCartografia(ByVal id_TNewCartografia As Integer) As TNewCartografia
        Dim tNewCartografia As TNewCartografia = New TNewCartografia()
        tNewCartografia.id_TNewCartografia = id_TNewCartografia
        Return tNewCartografia
    End Function
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id_TNewCartografia() As Integer
        Get
            Return Me._id_TNewCartografia
        End Get
        Set
            If (Me._id_TNewCartografia <> value) Then
                Me.ReportPropertyChanging("id_TNewCartografia")
                Me._id_TNewCartografia = StructuralObject.SetValidValue(value, "id_TNewCartografia")
                Me.ReportPropertyChanged("id_TNewCartografia")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IdNewCart() As Nullable(Of Integer)
        Get
            Return Me._IdNewCart
        End Get
        Set
            Me.ReportPropertyChanging("IdNewCart")
            Me._IdNewCart = StructuralObject.SetValidValue(value, "IdNewCart")
            Me.ReportPropertyChanged("IdNewCart")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodMun() As String
        Get
            Return Me._CodMun
        End Get
        Set
            Me.ReportPropertyChanging("CodMun")
            Me._CodMun = StructuralObject.SetValidValue(value, true, "CodMun")
            Me.ReportPropertyChanged("CodMun")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Mun() As String
        Get
            Return Me._Mun
        End Get
        Set
            Me.ReportPropertyChanging("Mun")
            Me._Mun = StructuralObject.SetValidValue(value, true, "Mun")
            Me.ReportPropertyChanged("Mun")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Ambito() As String
        Get
            Return Me._Ambito
        End Get
        Set
            Me.ReportPropertyChanging("Ambito")
            Me._Ambito = StructuralObject.SetValidValue(value, true, "Ambito")
            Me.ReportPropertyChanged("Ambito")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SiglaAmbito() As String
        Get
            Return Me._SiglaAmbito
        End Get
        Set
            Me.ReportPropertyChanging("SiglaAmbito")
            Me._SiglaAmbito = StructuralObject.SetValidValue(value, true, "SiglaAmbito")
            Me.ReportPropertyChanged("SiglaAmbito")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Orden() As String
        Get
            Return Me._Orden
        End Get
        Set
            Me.ReportPropertyChanging("Orden")
            Me._Orden = StructuralObject.SetValidValue(value, true, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Nucleo() As String
        Get
            Return Me._Nucleo
        End Get
        Set
            Me.ReportPropertyChanging("Nucleo")
            Me._Nucleo = StructuralObject.SetValidValue(value, true, "Nucleo")
            Me.ReportPropertyChanged("Nucleo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fuente() As String
        Get
            Return Me._Fuente
        End Get
        Set
            Me.ReportPropertyChanging("Fuente")
            Me._Fuente = StructuralObject.SetValidValue(value, true, "Fuente")
            Me.ReportPropertyChanged("Fuente")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, true, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SiglaTipo() As String
        Get
            Return Me._SiglaTipo
        End Get
        Set
            Me.ReportPropertyChanging("SiglaTipo")
            Me._SiglaTipo = StructuralObject.SetValidValue(value, true, "SiglaTipo")
            Me.ReportPropertyChanged("SiglaTipo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property OrdenPresentacion() As Nullable(Of Double)
        Get
            Return Me._OrdenPresentacion
        End Get
        Set
            Me.ReportPropertyChanging("OrdenPresentacion")
            Me._OrdenPresentacion = StructuralObject.SetValidValue(value, "OrdenPresentacion")
            Me.ReportPropertyChanged("OrdenPresentacion")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Formato() As String
        Get
            Return Me._Formato
        End Get
        Set
            Me.ReportPropertyChanging("Formato")
            Me._Formato = StructuralObject.SetValidValue(value, true, "Formato")
            Me.ReportPropertyChanged("Formato")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Extension() As String
        Get
            Return Me._Extension
        End Get
        Set
            Me.ReportPropertyChanging("Extension")
            Me._Extension = StructuralObject.SetValidValue(value, true, "Extension")
            Me.ReportPropertyChanged("Extension")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Escala() As Nullable(Of Integer)
        Get
            Return Me._Escala
        End Get
        Set
            Me.ReportPropertyChanging("Escala")
            Me._Escala = StructuralObject.SetValidValue(value, "Escala")
            Me.ReportPropertyChanged("Escala")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SRS() As String
        Get
            Return Me._SRS
        End Get
        Set
            Me.ReportPropertyChanging("SRS")
            Me._SRS = StructuralObject.SetValidValue(value, true, "SRS")
            Me.ReportPropertyChanged("SRS")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property EPSG() As Nullable(Of Integer)
        Get
            Return Me._EPSG
        End Get
        Set
            Me.ReportPropertyChanging("EPSG")
            Me._EPSG = StructuralObject.SetValidValue(value, "EPSG")
            Me.ReportPropertyChanged("EPSG")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaVuelo() As Nullable(Of Date)
        Get
            Return Me._FechaVuelo
        End Get
        Set
            Me.ReportPropertyChanging("FechaVuelo")
            Me._FechaVuelo = StructuralObject.SetValidValue(value, "FechaVuelo")
            Me.ReportPropertyChanged("FechaVuelo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescriptivoArchivo() As String
        Get
            Return Me._DescriptivoArchivo
        End Get
        Set
            Me.ReportPropertyChanging("DescriptivoArchivo")
            Me._DescriptivoArchivo = StructuralObject.SetValidValue(value, true, "DescriptivoArchivo")
            Me.ReportPropertyChanged("DescriptivoArchivo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreArchivo() As String
        Get
            Return Me._NombreArchivo
        End Get
        Set
            Me.ReportPropertyChanging("NombreArchivo")
            Me._NombreArchivo = StructuralObject.SetValidValue(value, true, "NombreArchivo")
            Me.ReportPropertyChanged("NombreArchivo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property GeoRef() As Nullable(Of Boolean)
        Get
            Return Me._GeoRef
        End Get
        Set
            Me.ReportPropertyChanging("GeoRef")
            Me._GeoRef = StructuralObject.SetValidValue(value, "GeoRef")
            Me.ReportPropertyChanged("GeoRef")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Bytes() As Nullable(Of Integer)
        Get
            Return Me._Bytes
        End Get
        Set
            Me.ReportPropertyChanging("Bytes")
            Me._Bytes = StructuralObject.SetValidValue(value, "Bytes")
            Me.ReportPropertyChanged("Bytes")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property RelativoFecha() As String
        Get
            Return Me._RelativoFecha
        End Get
        Set
            Me.ReportPropertyChanging("RelativoFecha")
            Me._RelativoFecha = StructuralObject.SetValidValue(value, true, "RelativoFecha")
            Me.ReportPropertyChanged("RelativoFecha")
        End Set
    End Property
    
    Public ReadOnly Property NombreFichero As String
        Get
            Try
                Return "\suBK\Planos\cardwg2\" & NombreArchivo.Split("_"c)(0) & "\" & NombreArchivo
            Catch ex As Exception
                Return ""
            End Try
        End Get
        
    End Property
    
    Public ReadOnly Property GeoReferenciacion As String
        Get
            Return If(GeoRef.GetValueOrDefault = 0, "NO", "SI")
        End Get
        
    End Property
    
End Class

''' <summary>
''' Clase de entidades de .NET Framework para el tipo 'tokenspap' definido en el modelo 'PLANEAMIENTOModel'
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="tokenspap"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class tokenspap
    Inherits EntityObject
    
    Private _id As Integer
    
    Private _idUsuarioPAP As Integer
    
    Private _token As String
    
    Private _usado As Boolean
    
    Private _fechaHoraExpiracion As Date
    
    '''<summary>
    '''Crear un objeto tokenspap
    '''</summary>
    '''<param name="id">Valor inicial de la propiedad id</param>
    '''<param name="idUsuarioPAP">Valor inicial de la propiedad idUsuarioPAP</param>
    '''<param name="token">Valor inicial de la propiedad token</param>
    '''<param name="usado">Valor inicial de la propiedad usado</param>
    '''<param name="fechaHoraExpiracion">Valor inicial de la propiedad fechaHoraExpiracion</param>
    Public Shared Function Createtokenspap(ByVal id As Integer, ByVal idUsuarioPAP As Integer, ByVal token As String, ByVal usado As Boolean, ByVal fechaHoraExpiracion As Date) As tokenspap
        Dim tokenspap As tokenspap = New tokenspap()
        tokenspap.id = id
        tokenspap.idUsuarioPAP = idUsuarioPAP
        tokenspap.token = token
        tokenspap.usado = usado
        tokenspap.fechaHoraExpiracion = fechaHoraExpiracion
        Return tokenspap
    End Function
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If (Me._id <> value) Then
                Me.ReportPropertyChanging("id")
                Me._id = StructuralObject.SetValidValue(value, "id")
                Me.ReportPropertyChanged("id")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idUsuarioPAP() As Integer
        Get
            Return Me._idUsuarioPAP
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioPAP")
            Me._idUsuarioPAP = StructuralObject.SetValidValue(value, "idUsuarioPAP")
            Me.ReportPropertyChanged("idUsuarioPAP")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property token() As String
        Get
            Return Me._token
        End Get
        Set
            Me.ReportPropertyChanging("token")
            Me._token = StructuralObject.SetValidValue(value, false, "token")
            Me.ReportPropertyChanged("token")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property usado() As Boolean
        Get
            Return Me._usado
        End Get
        Set
            Me.ReportPropertyChanging("usado")
            Me._usado = StructuralObject.SetValidValue(value, "usado")
            Me.ReportPropertyChanged("usado")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property fechaHoraExpiracion() As Date
        Get
            Return Me._fechaHoraExpiracion
        End Get
        Set
            Me.ReportPropertyChanging("fechaHoraExpiracion")
            Me._fechaHoraExpiracion = StructuralObject.SetValidValue(value, "fechaHoraExpiracion")
            Me.ReportPropertyChanged("fechaHoraExpiracion")
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_idUsuarioPAP_usuariospap", "usuariospap")>  _
    Public Property usuariospap() As usuariospap
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuariospap)("PLANEAMIENTOModel.FK_idUsuarioPAP_usuariospap", "usuariospap").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuariospap)("PLANEAMIENTOModel.FK_idUsuarioPAP_usuariospap", "usuariospap").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariospapReference() As EntityReference(Of usuariospap)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuariospap)("PLANEAMIENTOModel.FK_idUsuarioPAP_usuariospap", "usuariospap")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuariospap)("PLANEAMIENTOModel.FK_idUsuarioPAP_usuariospap", "usuariospap", value)
            End If
        End Set
    End Property
    
End Class

''' <summary>
''' Clase de entidades de .NET Framework para el tipo 'TOrg' definido en el modelo 'PLANEAMIENTOModel'
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TOrg"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class TOrg
    Inherits EntityObject
    
    Private _id_TOrg As Integer
    
    Private _IdOrg As Nullable(Of Integer)
    
    Private _Org As String
    
    Private _DenOrg As String
    
    '''<summary>
    '''Crear un objeto TOrg
    '''</summary>
    '''<param name="id_TOrg">Valor inicial de la propiedad id_TOrg</param>
    Public Shared Function CreateTOrg(ByVal id_TOrg As Integer) As TOrg
        Dim tOrg As TOrg = New TOrg()
        tOrg.id_TOrg = id_TOrg
        Return tOrg
    End Function
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id_TOrg() As Integer
        Get
            Return Me._id_TOrg
        End Get
        Set
            If (Me._id_TOrg <> value) Then
                Me.ReportPropertyChanging("id_TOrg")
                Me._id_TOrg = StructuralObject.SetValidValue(value, "id_TOrg")
                Me.ReportPropertyChanged("id_TOrg")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IdOrg() As Nullable(Of Integer)
        Get
            Return Me._IdOrg
        End Get
        Set
            Me.ReportPropertyChanging("IdOrg")
            Me._IdOrg = StructuralObject.SetValidValue(value, "IdOrg")
            Me.ReportPropertyChanged("IdOrg")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Org() As String
        Get
            Return Me._Org
        End Get
        Set
            Me.ReportPropertyChanging("Org")
            Me._Org = StructuralObject.SetValidValue(value, true, "Org")
            Me.ReportPropertyChanged("Org")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DenOrg() As String
        Get
            Return Me._DenOrg
        End Get
        Set
            Me.ReportPropertyChanging("DenOrg")
            Me._DenOrg = StructuralObject.SetValidValue(value, true, "DenOrg")
            Me.ReportPropertyChanged("DenOrg")
        End Set
    End Property
    
End Class

''' <summary>
''' Clase de entidades de .NET Framework para el tipo 'TPlanoGuia' definido en el modelo 'PLANEAMIENTOModel'
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TPlanoGuia"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class TPlanoGuia
    Inherits EntityObject
    
    Private _id_TPlanoGuia As Integer
    
    Private _IdPlaGui As Nullable(Of Integer)
    
    Private _NumMun As String
    
    Private _NomPla As String
    
    Private _Res As String
    
    Private _NumPar As String
    
    '''<summary>
    '''Crear un objeto TPlanoGuia
    '''</summary>
    '''<param name="id_TPlanoGuia">Valor inicial de la propiedad id_TPlanoGuia</param>
    Public Shared Function CreateTPlanoGuia(ByVal id_TPlanoGuia As Integer) As TPlanoGuia
        Dim tPlanoGuia As TPlanoGuia = New TPlanoGuia()
        tPlanoGuia.id_TPlanoGuia = id_TPlanoGuia
        Return tPlanoGuia
    End Function
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id_TPlanoGuia() As Integer
        Get
            Return Me._id_TPlanoGuia
        End Get
        Set
            If (Me._id_TPlanoGuia <> value) Then
                Me.ReportPropertyChanging("id_TPlanoGuia")
                Me._id_TPlanoGuia = StructuralObject.SetValidValue(value, "id_TPlanoGuia")
                Me.ReportPropertyChanged("id_TPlanoGuia")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IdPlaGui() As Nullable(Of Integer)
        Get
            Return Me._IdPlaGui
        End Get
        Set
            Me.ReportPropertyChanging("IdPlaGui")
            Me._IdPlaGui = StructuralObject.SetValidValue(value, "IdPlaGui")
            Me.ReportPropertyChanged("IdPlaGui")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumMun() As String
        Get
            Return Me._NumMun
        End Get
        Set
            Me.ReportPropertyChanging("NumMun")
            Me._NumMun = StructuralObject.SetValidValue(value, true, "NumMun")
            Me.ReportPropertyChanged("NumMun")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NomPla() As String
        Get
            Return Me._NomPla
        End Get
        Set
            Me.ReportPropertyChanging("NomPla")
            Me._NomPla = StructuralObject.SetValidValue(value, true, "NomPla")
            Me.ReportPropertyChanged("NomPla")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Res() As String
        Get
            Return Me._Res
        End Get
        Set
            Me.ReportPropertyChanging("Res")
            Me._Res = StructuralObject.SetValidValue(value, true, "Res")
            Me.ReportPropertyChanged("Res")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumPar() As String
        Get
            Return Me._NumPar
        End Get
        Set
            Me.ReportPropertyChanging("NumPar")
            Me._NumPar = StructuralObject.SetValidValue(value, true, "NumPar")
            Me.ReportPropertyChanged("NumPar")
        End Set
    End Property
    
End Class
