Option Strict On
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="peticionesinformacion")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class peticionesinformacion
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''<summary>
    '''Create a new peticionesinformacion object.
    '''</summary>
    '''<param name="idPeticion">Initial value of idPeticion.</param>
    '''<param name="idUsuario">Initial value of idUsuario.</param>
    '''<param name="tipoUsuario">Initial value of TipoUsuario.</param>
    '''<param name="idCorreo">Initial value of idCorreo.</param>
    '''<param name="estado">Initial value of Estado.</param>
    '''<param name="formaContacto">Initial value of FormaContacto.</param>
    '''<param name="fechaPeticion">Initial value of FechaPeticion.</param>
    '''<param name="descripcion">Initial value of Descripcion.</param>
    '''<param name="codigoMunicipio">Initial value of CodigoMunicipio.</param>
    '''<param name="direccion">Initial value of Direccion.</param>
    Public Shared Function Createpeticionesinformacion(idPeticion As Integer, idUsuario As Integer, tipoUsuario As Integer, idCorreo As Integer, estado As Integer, formaContacto As Integer, fechaPeticion As Date, descripcion As String, codigoMunicipio As String, direccion As String) As peticionesinformacion
        Dim peticionesinformacion As New peticionesinformacion()
        peticionesinformacion.idPeticion = idPeticion
        peticionesinformacion.idUsuario = idUsuario
        peticionesinformacion.TipoUsuario = tipoUsuario
        peticionesinformacion.idCorreo = idCorreo
        peticionesinformacion.Estado = estado
        peticionesinformacion.FormaContacto = formaContacto
        peticionesinformacion.FechaPeticion = fechaPeticion
        peticionesinformacion.Descripcion = descripcion
        peticionesinformacion.CodigoMunicipio = codigoMunicipio
        peticionesinformacion.Direccion = direccion
        Return peticionesinformacion
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idPeticion() As Integer
        Get
            Return Me._idPeticion
        End Get
        Set(value As Integer)
            If Me._idPeticion <> value Then
                Me.OnidPeticionChanging(value)
                Me.ReportPropertyChanging("idPeticion")
                Me._idPeticion = StructuralObject.SetValidValue(value, "idPeticion")
                Me.ReportPropertyChanged("idPeticion")
                Me.OnidPeticionChanged()
            End If
        End Set
    End Property
    Private _idPeticion As Integer
    Partial Private Sub OnidPeticionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPeticionChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idUsuario() As Integer
        Get
            Return Me._idUsuario
        End Get
        Set(value As Integer)
            Me.OnidUsuarioChanging(value)
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
            Me.OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Integer
    Partial Private Sub OnidUsuarioChanging(value As Integer)
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property TipoUsuario() As Integer
        Get
            Return Me._TipoUsuario
        End Get
        Set(value As Integer)
            Me.OnTipoUsuarioChanging(value)
            Me.ReportPropertyChanging("TipoUsuario")
            Me._TipoUsuario = StructuralObject.SetValidValue(value, "TipoUsuario")
            Me.ReportPropertyChanged("TipoUsuario")
            Me.OnTipoUsuarioChanged()
        End Set
    End Property
    Private _TipoUsuario As Integer
    Partial Private Sub OnTipoUsuarioChanging(value As Integer)
    End Sub
    Partial Private Sub OnTipoUsuarioChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idCorreo() As Integer
        Get
            Return Me._idCorreo
        End Get
        Set(value As Integer)
            Me.OnidCorreoChanging(value)
            Me.ReportPropertyChanging("idCorreo")
            Me._idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            Me.ReportPropertyChanged("idCorreo")
            Me.OnidCorreoChanged()
        End Set
    End Property
    Private _idCorreo As Integer
    Partial Private Sub OnidCorreoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidCorreoChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idFichero() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFichero
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidFicheroChanging(value)
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
            Me.OnidFicheroChanged()
        End Set
    End Property
    Private _idFichero As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidFicheroChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Estado() As Integer
        Get
            Return Me._Estado
        End Get
        Set(value As Integer)
            Me.OnEstadoChanging(value)
            Me.ReportPropertyChanging("Estado")
            Me._Estado = StructuralObject.SetValidValue(value, "Estado")
            Me.ReportPropertyChanged("Estado")
            Me.OnEstadoChanged()
        End Set
    End Property
    Private _Estado As Integer
    Partial Private Sub OnEstadoChanging(value As Integer)
    End Sub
    Partial Private Sub OnEstadoChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FormaContacto() As Integer
        Get
            Return Me._FormaContacto
        End Get
        Set(value As Integer)
            Me.OnFormaContactoChanging(value)
            Me.ReportPropertyChanging("FormaContacto")
            Me._FormaContacto = StructuralObject.SetValidValue(value, "FormaContacto")
            Me.ReportPropertyChanged("FormaContacto")
            Me.OnFormaContactoChanged()
        End Set
    End Property
    Private _FormaContacto As Integer
    Partial Private Sub OnFormaContactoChanging(value As Integer)
    End Sub
    Partial Private Sub OnFormaContactoChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FechaPeticion() As Date
        Get
            Return Me._FechaPeticion
        End Get
        Set(value As Date)
            Me.OnFechaPeticionChanging(value)
            Me.ReportPropertyChanging("FechaPeticion")
            Me._FechaPeticion = StructuralObject.SetValidValue(value, "FechaPeticion")
            Me.ReportPropertyChanged("FechaPeticion")
            Me.OnFechaPeticionChanged()
        End Set
    End Property
    Private _FechaPeticion As Date
    Partial Private Sub OnFechaPeticionChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaPeticionChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(value As String)
            Me.OnDescripcionChanging(value)
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
            Me.OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set(value As String)
            Me.OnCodigoMunicipioChanging(value)
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
            Me.OnCodigoMunicipioChanged()
        End Set
    End Property
    Private _CodigoMunicipio As String
    Partial Private Sub OnCodigoMunicipioChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoMunicipioChanged()
    End Sub

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Direccion() As String
        Get
            Return Me._Direccion
        End Get
        Set(value As String)
            Me.OnDireccionChanging(value)
            Me.ReportPropertyChanging("Direccion")
            Me._Direccion = StructuralObject.SetValidValue(value, False, "Direccion")
            Me.ReportPropertyChanged("Direccion")
            Me.OnDireccionChanged()
        End Set
    End Property
    Private _Direccion As String
    Partial Private Sub OnDireccionChanging(value As String)
    End Sub
    Partial Private Sub OnDireccionChanged()
    End Sub

#End Region

End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="publicacionesnewsletter")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class publicacionesnewsletter
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new publicacionesnewsletter object.
    ''' </summary>
    ''' <param name="idPublicacion">Initial value of the idPublicacion property.</param>
    ''' <param name="idTabla_Lestpla">Initial value of the idTabla_Lestpla property.</param>
    ''' <param name="fechaCreacion">Initial value of the FechaCreacion property.</param>
    Public Shared Function Createpublicacionesnewsletter(idPublicacion As Integer, idTabla_Lestpla As Integer, fechaCreacion As Date) As publicacionesnewsletter
        Dim publicacionesnewsletter As New publicacionesnewsletter()
        publicacionesnewsletter.idPublicacion = idPublicacion
        publicacionesnewsletter.idTabla_Lestpla = idTabla_Lestpla
        publicacionesnewsletter.FechaCreacion = fechaCreacion
        Return publicacionesnewsletter
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idPublicacion() As Integer
        Get
            Return Me._idPublicacion
        End Get
        Set(ByVal value As Integer)
            If Me._idPublicacion <> value Then
                Me.OnidPublicacionChanging(value)
                Me.ReportPropertyChanging("idPublicacion")
                Me._idPublicacion = StructuralObject.SetValidValue(value, "idPublicacion")
                Me.ReportPropertyChanged("idPublicacion")
                Me.OnidPublicacionChanged()
            End If
        End Set
    End Property
    Private _idPublicacion As Integer
    Partial Private Sub OnidPublicacionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPublicacionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idTabla_Lestpla() As Integer
        Get
            Return Me._idTabla_Lestpla
        End Get
        Set(ByVal value As Integer)
            Me.OnidTabla_LestplaChanging(value)
            Me.ReportPropertyChanging("idTabla_Lestpla")
            Me._idTabla_Lestpla = StructuralObject.SetValidValue(value, "idTabla_Lestpla")
            Me.ReportPropertyChanged("idTabla_Lestpla")
            Me.OnidTabla_LestplaChanged()
        End Set
    End Property
    Private _idTabla_Lestpla As Integer
    Partial Private Sub OnidTabla_LestplaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidTabla_LestplaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FechaCreacion() As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set(ByVal value As Date)
            Me.OnFechaCreacionChanging(value)
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
            Me.OnFechaCreacionChanged()
        End Set
    End Property
    Private _FechaCreacion As Date
    Partial Private Sub OnFechaCreacionChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaCreacionChanged()
    End Sub

#End Region

End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="STGruPlane")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class STGruPlane
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new STGruPlane object.
    ''' </summary>
    ''' <param name="id_STGruPlane">Initial value of the id_STGruPlane property.</param>
    Public Shared Function CreateSTGruPlane(id_STGruPlane As Integer) As STGruPlane
        Dim sTGruPlane As New STGruPlane()
        sTGruPlane.id_STGruPlane = id_STGruPlane
        Return sTGruPlane
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property id_STGruPlane() As Integer
        Get
            Return Me._id_STGruPlane
        End Get
        Set(ByVal value As Integer)
            If Me._id_STGruPlane <> value Then
                Me.Onid_STGruPlaneChanging(value)
                Me.ReportPropertyChanging("id_STGruPlane")
                Me._id_STGruPlane = StructuralObject.SetValidValue(value, "id_STGruPlane")
                Me.ReportPropertyChanged("id_STGruPlane")
                Me.Onid_STGruPlaneChanged()
            End If
        End Set
    End Property
    Private _id_STGruPlane As Integer
    Partial Private Sub Onid_STGruPlaneChanging(value As Integer)
    End Sub
    Partial Private Sub Onid_STGruPlaneChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property IdGruPlane() As Global.System.Nullable(Of Integer)
        Get
            Return Me._IdGruPlane
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.OnIdGruPlaneChanging(value)
            Me.ReportPropertyChanging("IdGruPlane")
            Me._IdGruPlane = StructuralObject.SetValidValue(value, "IdGruPlane")
            Me.ReportPropertyChanged("IdGruPlane")
            Me.OnIdGruPlaneChanged()
        End Set
    End Property
    Private _IdGruPlane As Global.System.Nullable(Of Integer)
    Partial Private Sub OnIdGruPlaneChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnIdGruPlaneChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property GruPlane() As String
        Get
            Return Me._GruPlane
        End Get
        Set(ByVal value As String)
            Me.OnGruPlaneChanging(value)
            Me.ReportPropertyChanging("GruPlane")
            Me._GruPlane = StructuralObject.SetValidValue(value, True, "GruPlane")
            Me.ReportPropertyChanged("GruPlane")
            Me.OnGruPlaneChanged()
        End Set
    End Property
    Private _GruPlane As String
    Partial Private Sub OnGruPlaneChanging(value As String)
    End Sub
    Partial Private Sub OnGruPlaneChanged()
    End Sub

#End Region

End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="STGrupoPlano")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class STGrupoPlano
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new STGrupoPlano object.
    ''' </summary>
    ''' <param name="id_STGrupoPlano">Initial value of the id_STGrupoPlano property.</param>
    Public Shared Function CreateSTGrupoPlano(id_STGrupoPlano As Integer) As STGrupoPlano
        Dim sTGrupoPlano As New STGrupoPlano()
        sTGrupoPlano.id_STGrupoPlano = id_STGrupoPlano
        Return sTGrupoPlano
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property id_STGrupoPlano() As Integer
        Get
            Return Me._id_STGrupoPlano
        End Get
        Set(ByVal value As Integer)
            If Me._id_STGrupoPlano <> value Then
                Me.Onid_STGrupoPlanoChanging(value)
                Me.ReportPropertyChanging("id_STGrupoPlano")
                Me._id_STGrupoPlano = StructuralObject.SetValidValue(value, "id_STGrupoPlano")
                Me.ReportPropertyChanged("id_STGrupoPlano")
                Me.Onid_STGrupoPlanoChanged()
            End If
        End Set
    End Property
    Private _id_STGrupoPlano As Integer
    Partial Private Sub Onid_STGrupoPlanoChanging(value As Integer)
    End Sub
    Partial Private Sub Onid_STGrupoPlanoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property IdGruPla() As Global.System.Nullable(Of Integer)
        Get
            Return Me._IdGruPla
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.OnIdGruPlaChanging(value)
            Me.ReportPropertyChanging("IdGruPla")
            Me._IdGruPla = StructuralObject.SetValidValue(value, "IdGruPla")
            Me.ReportPropertyChanged("IdGruPla")
            Me.OnIdGruPlaChanged()
        End Set
    End Property
    Private _IdGruPla As Global.System.Nullable(Of Integer)
    Partial Private Sub OnIdGruPlaChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnIdGruPlaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property GruPla() As String
        Get
            Return Me._GruPla
        End Get
        Set(ByVal value As String)
            Me.OnGruPlaChanging(value)
            Me.ReportPropertyChanging("GruPla")
            Me._GruPla = StructuralObject.SetValidValue(value, True, "GruPla")
            Me.ReportPropertyChanged("GruPla")
            Me.OnGruPlaChanged()
        End Set
    End Property
    Private _GruPla As String
    Partial Private Sub OnGruPlaChanging(value As String)
    End Sub
    Partial Private Sub OnGruPlaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property DesGruPla() As String
        Get
            Return Me._DesGruPla
        End Get
        Set(ByVal value As String)
            Me.OnDesGruPlaChanging(value)
            Me.ReportPropertyChanging("DesGruPla")
            Me._DesGruPla = StructuralObject.SetValidValue(value, True, "DesGruPla")
            Me.ReportPropertyChanged("DesGruPla")
            Me.OnDesGruPlaChanged()
        End Set
    End Property
    Private _DesGruPla As String
    Partial Private Sub OnDesGruPlaChanging(value As String)
    End Sub
    Partial Private Sub OnDesGruPlaChanged()
    End Sub

#End Region

End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="STTipoPlano")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class STTipoPlano
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new STTipoPlano object.
    ''' </summary>
    ''' <param name="id_STTipoPlano">Initial value of the id_STTipoPlano property.</param>
    Public Shared Function CreateSTTipoPlano(id_STTipoPlano As Integer) As STTipoPlano
        Dim sTTipoPlano As New STTipoPlano()
        sTTipoPlano.id_STTipoPlano = id_STTipoPlano
        Return sTTipoPlano
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property id_STTipoPlano() As Integer
        Get
            Return Me._id_STTipoPlano
        End Get
        Set(ByVal value As Integer)
            If Me._id_STTipoPlano <> value Then
                Me.Onid_STTipoPlanoChanging(value)
                Me.ReportPropertyChanging("id_STTipoPlano")
                Me._id_STTipoPlano = StructuralObject.SetValidValue(value, "id_STTipoPlano")
                Me.ReportPropertyChanged("id_STTipoPlano")
                Me.Onid_STTipoPlanoChanged()
            End If
        End Set
    End Property
    Private _id_STTipoPlano As Integer
    Partial Private Sub Onid_STTipoPlanoChanging(value As Integer)
    End Sub
    Partial Private Sub Onid_STTipoPlanoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property IdTipPla() As Global.System.Nullable(Of Integer)
        Get
            Return Me._IdTipPla
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.OnIdTipPlaChanging(value)
            Me.ReportPropertyChanging("IdTipPla")
            Me._IdTipPla = StructuralObject.SetValidValue(value, "IdTipPla")
            Me.ReportPropertyChanged("IdTipPla")
            Me.OnIdTipPlaChanged()
        End Set
    End Property
    Private _IdTipPla As Global.System.Nullable(Of Integer)
    Partial Private Sub OnIdTipPlaChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnIdTipPlaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property DesPla() As String
        Get
            Return Me._DesPla
        End Get
        Set(ByVal value As String)
            Me.OnDesPlaChanging(value)
            Me.ReportPropertyChanging("DesPla")
            Me._DesPla = StructuralObject.SetValidValue(value, True, "DesPla")
            Me.ReportPropertyChanged("DesPla")
            Me.OnDesPlaChanged()
        End Set
    End Property
    Private _DesPla As String
    Partial Private Sub OnDesPlaChanging(value As String)
    End Sub
    Partial Private Sub OnDesPlaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property GruPla() As String
        Get
            Return Me._GruPla
        End Get
        Set(ByVal value As String)
            Me.OnGruPlaChanging(value)
            Me.ReportPropertyChanging("GruPla")
            Me._GruPla = StructuralObject.SetValidValue(value, True, "GruPla")
            Me.ReportPropertyChanged("GruPla")
            Me.OnGruPlaChanged()
        End Set
    End Property
    Private _GruPla As String
    Partial Private Sub OnGruPlaChanging(value As String)
    End Sub
    Partial Private Sub OnGruPlaChanged()
    End Sub

#End Region

End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="sysdiagrams")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class sysdiagrams
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new sysdiagrams object.
    ''' </summary>
    ''' <param name="name">Initial value of the name property.</param>
    ''' <param name="principal_id">Initial value of the principal_id property.</param>
    ''' <param name="diagram_id">Initial value of the diagram_id property.</param>
    Public Shared Function Createsysdiagrams(name As String, principal_id As Integer, diagram_id As Integer) As sysdiagrams
        Dim sysdiagrams As New sysdiagrams()
        sysdiagrams.name = name
        sysdiagrams.principal_id = principal_id
        sysdiagrams.diagram_id = diagram_id
        Return sysdiagrams
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal value As String)
            Me.OnnameChanging(value)
            Me.ReportPropertyChanging("name")
            Me._name = StructuralObject.SetValidValue(value, False, "name")
            Me.ReportPropertyChanged("name")
            Me.OnnameChanged()
        End Set
    End Property
    Private _name As String
    Partial Private Sub OnnameChanging(value As String)
    End Sub
    Partial Private Sub OnnameChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property principal_id() As Integer
        Get
            Return Me._principal_id
        End Get
        Set(ByVal value As Integer)
            Me.Onprincipal_idChanging(value)
            Me.ReportPropertyChanging("principal_id")
            Me._principal_id = StructuralObject.SetValidValue(value, "principal_id")
            Me.ReportPropertyChanged("principal_id")
            Me.Onprincipal_idChanged()
        End Set
    End Property
    Private _principal_id As Integer
    Partial Private Sub Onprincipal_idChanging(value As Integer)
    End Sub
    Partial Private Sub Onprincipal_idChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property diagram_id() As Integer
        Get
            Return Me._diagram_id
        End Get
        Set(ByVal value As Integer)
            If Me._diagram_id <> value Then
                Me.Ondiagram_idChanging(value)
                Me.ReportPropertyChanging("diagram_id")
                Me._diagram_id = StructuralObject.SetValidValue(value, "diagram_id")
                Me.ReportPropertyChanged("diagram_id")
                Me.Ondiagram_idChanged()
            End If
        End Set
    End Property
    Private _diagram_id As Integer
    Partial Private Sub Ondiagram_idChanging(value As Integer)
    End Sub
    Partial Private Sub Ondiagram_idChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property version() As Global.System.Nullable(Of Integer)
        Get
            Return Me._version
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.OnversionChanging(value)
            Me.ReportPropertyChanging("version")
            Me._version = StructuralObject.SetValidValue(value, "version")
            Me.ReportPropertyChanged("version")
            Me.OnversionChanged()
        End Set
    End Property
    Private _version As Global.System.Nullable(Of Integer)
    Partial Private Sub OnversionChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnversionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property definition() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._definition)
        End Get
        Set(ByVal value As Byte())
            Me.OndefinitionChanging(value)
            Me.ReportPropertyChanging("definition")
            Me._definition = StructuralObject.SetValidValue(value, True, "definition")
            Me.ReportPropertyChanged("definition")
            Me.OndefinitionChanged()
        End Set
    End Property
    Private _definition As Byte()
    Partial Private Sub OndefinitionChanging(value As Byte())
    End Sub
    Partial Private Sub OndefinitionChanged()
    End Sub

#End Region

End Class
