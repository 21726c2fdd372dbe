' Provides an Entity Framework ObjectContext over the planning database. Each entity set is
' exposed through a read-only property that creates its ObjectSet on first read and keeps it for
' the life of the context, and a matching AddTo method queues a new entity for insertion. The
' stored-procedure wrappers turn .NET arguments into ObjectParameters, sending a typed null for
' any missing argument, and run them through ExecuteFunction. Connection settings are held
' process-wide: ObtieneCBD builds and caches a tsl5.Datos.BBDD from application settings, and
' NuevaConexion reads that cache to build a new context with an already open connection, so
' ObtieneCBD (or a direct assignment to bdPLANEAMIENTO) has to run before NuevaConexion.
' obtieneContexto works in the other direction, finding the context that tracks a given entity.
Imports System.IO
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports tsl5.Enumeraciones

''' <summary>
''' Each instance is an independent unit of work with its own change tracker and its own cached
''' ObjectSets. Only the Shared members are common to every instance in the process.
''' </summary>
Public Class PLANEAMIENTOEntities
    Inherits ObjectContext

    ''' <summary>
    ''' Backing fields for the entity-set properties, one per set. Each stays Nothing until its
    ''' property is first read, so a context that never touches a set never builds an ObjectSet for
    ''' it. The fields are per instance, so two contexts never share an ObjectSet or the entities it
    ''' tracks.
    ''' </summary>
    Private _acciones As ObjectSet(Of acciones)
    Private _c_postales As ObjectSet(Of c_postales)
    Private _DOCUDIG As ObjectSet(Of DOCUDIG)
    Private _DOCUDIGR As ObjectSet(Of DOCUDIGR)
    Private _ficheros As ObjectSet(Of ficheros)
    Private _logs As ObjectSet(Of logs)
    Private _peticionesinformacion As ObjectSet(Of peticionesinformacion)
    Private _publicacionesnewsletter As ObjectSet(Of publicacionesnewsletter)
    Private _STGruPlane As ObjectSet(Of STGruPlane)
    Private _STGrupoPlano As ObjectSet(Of STGrupoPlano)
    Private _STTipoPlano As ObjectSet(Of STTipoPlano)
    Private _sysdiagrams As ObjectSet(Of sysdiagrams)
    Private _T_CEstPla As ObjectSet(Of T_CEstPla)
    Private _T_COrdMun As ObjectSet(Of T_COrdMun)
    Private _T_CViasPecuarias As ObjectSet(Of T_CViasPecuarias)
    Private _T_LEstPla As ObjectSet(Of T_LEstPla)
    Private _T_LEstPla_tmp As ObjectSet(Of T_LEstPla_tmp)
    Private _T_LOrdMun As ObjectSet(Of T_LOrdMun)
    Private _T_LViasPecuarias As ObjectSet(Of T_LViasPecuarias)
    Private _TAmbitos As ObjectSet(Of TAmbitos)
    Private _TAmbitos1 As ObjectSet(Of TAmbitos1)
    Private _TBios As ObjectSet(Of TBios)
    Private _Tboletines As ObjectSet(Of Tboletines)
    Private _Tboletines_old As ObjectSet(Of Tboletines_old)
    Private _TCartografia As ObjectSet(Of TCartografia)
    Private _TCEstTXT_2013 As ObjectSet(Of TCEstTXT_2013)
    Private _Tcpostal As ObjectSet(Of Tcpostal)
    Private _TDesAmbito As ObjectSet(Of TDesAmbito)
    Private _TEst As ObjectSet(Of TEst)
    Private _TEstadisticasSu As ObjectSet(Of TEstadisticasSu)
    Private _TEstadisticasSuBytes As ObjectSet(Of TEstadisticasSuBytes)
    Private _TEstado As ObjectSet(Of TEstado)
    Private _TEstPla As ObjectSet(Of TEstPla)
    Private _TEstVig As ObjectSet(Of TEstVig)
    Private _TFig As ObjectSet(Of TFig)
    Private _TFig_BusWeb As ObjectSet(Of TFig_BusWeb)
    Private _TGrupoDoc As ObjectSet(Of TGrupoDoc)
    Private _TIgualar As ObjectSet(Of TIgualar)
    Private _TMun As ObjectSet(Of TMun)
    Private _TMun1 As ObjectSet(Of TMun1)
    Private _TMunSevilla As ObjectSet(Of TMunSevilla)
    Private _TNewCartografia As ObjectSet(Of TNewCartografia)
    Private _tokenspap As ObjectSet(Of tokenspap)
    Private _TOrg As ObjectSet(Of TOrg)
    Private _TPlanoGuia As ObjectSet(Of TPlanoGuia)
    Private _TPlanosAmbitos As ObjectSet(Of TPlanosAmbitos)
    Private _TPlanosAmbitosPEPE As ObjectSet(Of TPlanosAmbitosPEPE)
    Private _TProfesionales As ObjectSet(Of TProfesionales)
    Private _TProfesionalesTf As ObjectSet(Of TProfesionalesTf)
    Private _TpSegmentos As ObjectSet(Of TpSegmentos)
    Private _TpVerticesASC As ObjectSet(Of TpVerticesASC)
    Private _TRutas As ObjectSet(Of TRutas)
    Private _tSEVCEU As ObjectSet(Of tSEVCEU)
    Private _TTexRef As ObjectSet(Of TTexRef)
    Private _TTipoAdapSegunLoua As ObjectSet(Of TTipoAdapSegunLoua)
    Private _TTipoPlano As ObjectSet(Of TTipoPlano)
    Private _TTra As ObjectSet(Of TTra)
    Private _usuariospap As ObjectSet(Of usuariospap)
    Private _XXZ As ObjectSet(Of XXZ)
    Private _BoletinAprobaciones As ObjectSet(Of BoletinAprobaciones)
    Private _BoletinTramitaciones As ObjectSet(Of BoletinTramitaciones)
    Private _v_EstadoPlaneamiento As ObjectSet(Of v_EstadoPlaneamiento)

    ''' <summary>
    ''' Shared by every context in the process, and nothing in this class assigns it, so it is
    ''' Nothing until other code sets it. The TMun objects it holds stay attached to whichever
    ''' context loaded them, so lazy-loaded navigation on them needs that context to still be open.
    ''' </summary>
    Public Shared ListaMunicipios As List(Of TMun)
    ''' <summary>
    ''' Process-wide cache of connection settings. ObtieneCBD fills it on first call and
    ''' NuevaConexion reads it for every new context. Because the field is Public, code may also
    ''' assign it directly, and NuevaConexion then uses whatever was assigned.
    ''' </summary>
    Public Shared bdPLANEAMIENTO As tsl5.Datos.BBDD

    ''' <summary>
    ''' These Shared path strings start as "" rather than Nothing, so string operations on them
    ''' before assignment do not throw. Their values are shared by all contexts, and nothing in this
    ''' class sets them.
    ''' </summary>
    Public Shared RutaInicialDocumentos As String = ""
    Public Shared RutaNovedades As String = ""

    Public Shared RutaJalberen As String = ""

    ''' <summary>
    ''' The "name=" form makes Entity Framework look up a connection string with that name in the
    ''' application configuration. The second argument is the default container name, against which
    ''' every entity-set name passed to CreateObjectSet and AddObject below is resolved.
    ''' </summary>
    Public Sub New()
        MyBase.New("name=PLANEAMIENTOEntities", "PLANEAMIENTOEntities")
        ' With lazy loading on, reading a navigation property that was not loaded issues a query
        ' on first access. That query needs the context to still be alive, so entities used after
        ' the context is disposed fail on unloaded navigations. All three constructors set this
        ' option so contexts behave the same however they are built.
        MyBase.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Takes a complete entity connection string (metadata, provider and store connection parts).
    ''' Conectar builds that string and calls this overload.
    ''' </summary>
    Public Sub New(connectionString As String)
        MyBase.New(connectionString, "PLANEAMIENTOEntities")
        MyBase.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Wraps an existing EntityConnection instead of building one from a string. The container name
    ''' is the same as in the other overloads, so entity-set names resolve the same way.
    ''' </summary>
    Public Sub New(connection As EntityConnection)
        MyBase.New(connection, "PLANEAMIENTOEntities")
        MyBase.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Every entity-set property below follows this pattern. The first read calls CreateObjectSet
    ''' with the set's name and stores the result, and later reads on the same context return that
    ''' same ObjectSet. The string must match an entity set in the model's container, otherwise the
    ''' first read throws. Example: reading acciones twice gives one CreateObjectSet call and two
    ''' returns of the same object.
    ''' </summary>
    Public ReadOnly Property acciones() As ObjectSet(Of acciones)
        Get
            ' The Nothing check is the only thing that makes creation happen once. Removing it
            ' would build a new ObjectSet on every read, although the entities would still be
            ' tracked by the same context.
            If _acciones Is Nothing Then _acciones = MyBase.CreateObjectSet(Of acciones)("acciones")
            Return _acciones
        End Get
    End Property

    Public ReadOnly Property c_postales() As ObjectSet(Of c_postales)
        Get
            If _c_postales Is Nothing Then _c_postales = MyBase.CreateObjectSet(Of c_postales)("c_postales")
            Return _c_postales
        End Get
    End Property

    Public ReadOnly Property DOCUDIG() As ObjectSet(Of DOCUDIG)
        Get
            If _DOCUDIG Is Nothing Then _DOCUDIG = MyBase.CreateObjectSet(Of DOCUDIG)("DOCUDIG")
            Return _DOCUDIG
        End Get
    End Property

    Public ReadOnly Property DOCUDIGR() As ObjectSet(Of DOCUDIGR)
        Get
            If _DOCUDIGR Is Nothing Then _DOCUDIGR = MyBase.CreateObjectSet(Of DOCUDIGR)("DOCUDIGR")
            Return _DOCUDIGR
        End Get
    End Property

    Public ReadOnly Property ficheros() As ObjectSet(Of ficheros)
        Get
            If _ficheros Is Nothing Then _ficheros = MyBase.CreateObjectSet(Of ficheros)("ficheros")
            Return _ficheros
        End Get
    End Property

    Public ReadOnly Property logs() As ObjectSet(Of logs)
        Get
            If _logs Is Nothing Then _logs = MyBase.CreateObjectSet(Of logs)("logs")
            Return _logs
        End Get
    End Property

    Public ReadOnly Property peticionesinformacion() As ObjectSet(Of peticionesinformacion)
        Get
            If _peticionesinformacion Is Nothing Then _peticionesinformacion = MyBase.CreateObjectSet(Of peticionesinformacion)("peticionesinformacion")
            Return _peticionesinformacion
        End Get
    End Property

    Public ReadOnly Property publicacionesnewsletter() As ObjectSet(Of publicacionesnewsletter)
        Get
            If _publicacionesnewsletter Is Nothing Then _publicacionesnewsletter = MyBase.CreateObjectSet(Of publicacionesnewsletter)("publicacionesnewsletter")
            Return _publicacionesnewsletter
        End Get
    End Property

    Public ReadOnly Property STGruPlane() As ObjectSet(Of STGruPlane)
        Get
            If _STGruPlane Is Nothing Then _STGruPlane = MyBase.CreateObjectSet(Of STGruPlane)("STGruPlane")
            Return _STGruPlane
        End Get
    End Property

    Public ReadOnly Property STGrupoPlano() As ObjectSet(Of STGrupoPlano)
        Get
            If _STGrupoPlano Is Nothing Then _STGrupoPlano = MyBase.CreateObjectSet(Of STGrupoPlano)("STGrupoPlano")
            Return _STGrupoPlano
        End Get
    End Property

    Public ReadOnly Property STTipoPlano() As ObjectSet(Of STTipoPlano)
        Get
            If _STTipoPlano Is Nothing Then _STTipoPlano = MyBase.CreateObjectSet(Of STTipoPlano)("STTipoPlano")
            Return _STTipoPlano
        End Get
    End Property

    ''' <summary>
    ''' Same lazy pattern as the other sets. This set and the sp_*diagram wrappers further down are
    ''' separate members, and nothing in this class ties them together.
    ''' </summary>
    Public ReadOnly Property sysdiagrams() As ObjectSet(Of sysdiagrams)
        Get
            If _sysdiagrams Is Nothing Then _sysdiagrams = MyBase.CreateObjectSet(Of sysdiagrams)("sysdiagrams")
            Return _sysdiagrams
        End Get
    End Property

    Public ReadOnly Property T_CEstPla() As ObjectSet(Of T_CEstPla)
        Get
            If _T_CEstPla Is Nothing Then _T_CEstPla = MyBase.CreateObjectSet(Of T_CEstPla)("T_CEstPla")
            Return _T_CEstPla
        End Get
    End Property

    Public ReadOnly Property T_COrdMun() As ObjectSet(Of T_COrdMun)
        Get
            If _T_COrdMun Is Nothing Then _T_COrdMun = MyBase.CreateObjectSet(Of T_COrdMun)("T_COrdMun")
            Return _T_COrdMun
        End Get
    End Property

    Public ReadOnly Property T_CViasPecuarias() As ObjectSet(Of T_CViasPecuarias)
        Get
            If _T_CViasPecuarias Is Nothing Then _T_CViasPecuarias = MyBase.CreateObjectSet(Of T_CViasPecuarias)("T_CViasPecuarias")
            Return _T_CViasPecuarias
        End Get
    End Property

    Public ReadOnly Property T_LEstPla() As ObjectSet(Of T_LEstPla)
        Get
            If _T_LEstPla Is Nothing Then _T_LEstPla = MyBase.CreateObjectSet(Of T_LEstPla)("T_LEstPla")
            Return _T_LEstPla
        End Get
    End Property

    Public ReadOnly Property T_LEstPla_tmp() As ObjectSet(Of T_LEstPla_tmp)
        Get
            If _T_LEstPla_tmp Is Nothing Then _T_LEstPla_tmp = MyBase.CreateObjectSet(Of T_LEstPla_tmp)("T_LEstPla_tmp")
            Return _T_LEstPla_tmp
        End Get
    End Property

    Public ReadOnly Property T_LOrdMun() As ObjectSet(Of T_LOrdMun)
        Get
            If _T_LOrdMun Is Nothing Then _T_LOrdMun = MyBase.CreateObjectSet(Of T_LOrdMun)("T_LOrdMun")
            Return _T_LOrdMun
        End Get
    End Property

    Public ReadOnly Property T_LViasPecuarias() As ObjectSet(Of T_LViasPecuarias)
        Get
            If _T_LViasPecuarias Is Nothing Then _T_LViasPecuarias = MyBase.CreateObjectSet(Of T_LViasPecuarias)("T_LViasPecuarias")
            Return _T_LViasPecuarias
        End Get
    End Property

    ''' <summary>
    ''' TAmbitos and TAmbitos1 have distinct entity types, so an object of one type cannot be added
    ''' to or queried through the other set.
    ''' </summary>
    Public ReadOnly Property TAmbitos() As ObjectSet(Of TAmbitos)
        Get
            If _TAmbitos Is Nothing Then _TAmbitos = MyBase.CreateObjectSet(Of TAmbitos)("TAmbitos")
            Return _TAmbitos
        End Get
    End Property

    Public ReadOnly Property TAmbitos1() As ObjectSet(Of TAmbitos1)
        Get
            If _TAmbitos1 Is Nothing Then _TAmbitos1 = MyBase.CreateObjectSet(Of TAmbitos1)("TAmbitos1")
            Return _TAmbitos1
        End Get
    End Property

    Public ReadOnly Property TBios() As ObjectSet(Of TBios)
        Get
            If _TBios Is Nothing Then _TBios = MyBase.CreateObjectSet(Of TBios)("TBios")
            Return _TBios
        End Get
    End Property

    ''' <summary>
    ''' Tboletines and Tboletines_old are separate entity sets with separate types. Changes made
    ''' through one are not reflected in the other by this class.
    ''' </summary>
    Public ReadOnly Property Tboletines() As ObjectSet(Of Tboletines)
        Get
            If _Tboletines Is Nothing Then _Tboletines = MyBase.CreateObjectSet(Of Tboletines)("Tboletines")
            Return _Tboletines
        End Get
    End Property

    Public ReadOnly Property Tboletines_old() As ObjectSet(Of Tboletines_old)
        Get
            If _Tboletines_old Is Nothing Then _Tboletines_old = MyBase.CreateObjectSet(Of Tboletines_old)("Tboletines_old")
            Return _Tboletines_old
        End Get
    End Property

    Public ReadOnly Property TCartografia() As ObjectSet(Of TCartografia)
        Get
            If _TCartografia Is Nothing Then _TCartografia = MyBase.CreateObjectSet(Of TCartografia)("TCartografia")
            Return _TCartografia
        End Get
    End Property

    Public ReadOnly Property TCEstTXT_2013() As ObjectSet(Of TCEstTXT_2013)
        Get
            If _TCEstTXT_2013 Is Nothing Then _TCEstTXT_2013 = MyBase.CreateObjectSet(Of TCEstTXT_2013)("TCEstTXT_2013")
            Return _TCEstTXT_2013
        End Get
    End Property

    Public ReadOnly Property Tcpostal() As ObjectSet(Of Tcpostal)
        Get
            If _Tcpostal Is Nothing Then _Tcpostal = MyBase.CreateObjectSet(Of Tcpostal)("Tcpostal")
            Return _Tcpostal
        End Get
    End Property

    Public ReadOnly Property TDesAmbito() As ObjectSet(Of TDesAmbito)
        Get
            If _TDesAmbito Is Nothing Then _TDesAmbito = MyBase.CreateObjectSet(Of TDesAmbito)("TDesAmbito")
            Return _TDesAmbito
        End Get
    End Property

    Public ReadOnly Property TEst() As ObjectSet(Of TEst)
        Get
            If _TEst Is Nothing Then _TEst = MyBase.CreateObjectSet(Of TEst)("TEst")
            Return _TEst
        End Get
    End Property

    Public ReadOnly Property TEstadisticasSu() As ObjectSet(Of TEstadisticasSu)
        Get
            If _TEstadisticasSu Is Nothing Then _TEstadisticasSu = MyBase.CreateObjectSet(Of TEstadisticasSu)("TEstadisticasSu")
            Return _TEstadisticasSu
        End Get
    End Property

    Public ReadOnly Property TEstadisticasSuBytes() As ObjectSet(Of TEstadisticasSuBytes)
        Get
            If _TEstadisticasSuBytes Is Nothing Then _TEstadisticasSuBytes = MyBase.CreateObjectSet(Of TEstadisticasSuBytes)("TEstadisticasSuBytes")
            Return _TEstadisticasSuBytes
        End Get
    End Property

    Public ReadOnly Property TEstado() As ObjectSet(Of TEstado)
        Get
            If _TEstado Is Nothing Then _TEstado = MyBase.CreateObjectSet(Of TEstado)("TEstado")
            Return _TEstado
        End Get
    End Property

    Public ReadOnly Property TEstPla() As ObjectSet(Of TEstPla)
        Get
            If _TEstPla Is Nothing Then _TEstPla = MyBase.CreateObjectSet(Of TEstPla)("TEstPla")
            Return _TEstPla
        End Get
    End Property

    Public ReadOnly Property TEstVig() As ObjectSet(Of TEstVig)
        Get
            If _TEstVig Is Nothing Then _TEstVig = MyBase.CreateObjectSet(Of TEstVig)("TEstVig")
            Return _TEstVig
        End Get
    End Property

    Public ReadOnly Property TFig() As ObjectSet(Of TFig)
        Get
            If _TFig Is Nothing Then _TFig = MyBase.CreateObjectSet(Of TFig)("TFig")
            Return _TFig
        End Get
    End Property

    Public ReadOnly Property TFig_BusWeb() As ObjectSet(Of TFig_BusWeb)
        Get
            If _TFig_BusWeb Is Nothing Then _TFig_BusWeb = MyBase.CreateObjectSet(Of TFig_BusWeb)("TFig_BusWeb")
            Return _TFig_BusWeb
        End Get
    End Property

    Public ReadOnly Property TGrupoDoc() As ObjectSet(Of TGrupoDoc)
        Get
            If _TGrupoDoc Is Nothing Then _TGrupoDoc = MyBase.CreateObjectSet(Of TGrupoDoc)("TGrupoDoc")
            Return _TGrupoDoc
        End Get
    End Property

    Public ReadOnly Property TIgualar() As ObjectSet(Of TIgualar)
        Get
            If _TIgualar Is Nothing Then _TIgualar = MyBase.CreateObjectSet(Of TIgualar)("TIgualar")
            Return _TIgualar
        End Get
    End Property

    ''' <summary>
    ''' TMun is the entity type held by the shared ListaMunicipios list. TMun1 and TMunSevilla below
    ''' are different types with their own sets.
    ''' </summary>
    Public ReadOnly Property TMun() As ObjectSet(Of TMun)
        Get
            If _TMun Is Nothing Then _TMun = MyBase.CreateObjectSet(Of TMun)("TMun")
            Return _TMun
        End Get
    End Property

    Public ReadOnly Property TMun1() As ObjectSet(Of TMun1)
        Get
            If _TMun1 Is Nothing Then _TMun1 = MyBase.CreateObjectSet(Of TMun1)("TMun1")
            Return _TMun1
        End Get
    End Property

    Public ReadOnly Property TMunSevilla() As ObjectSet(Of TMunSevilla)
        Get
            If _TMunSevilla Is Nothing Then _TMunSevilla = MyBase.CreateObjectSet(Of TMunSevilla)("TMunSevilla")
            Return _TMunSevilla
        End Get
    End Property

    Public ReadOnly Property TNewCartografia() As ObjectSet(Of TNewCartografia)
        Get
            If _TNewCartografia Is Nothing Then _TNewCartografia = MyBase.CreateObjectSet(Of TNewCartografia)("TNewCartografia")
            Return _TNewCartografia
        End Get
    End Property

    Public ReadOnly Property tokenspap() As ObjectSet(Of tokenspap)
        Get
            If _tokenspap Is Nothing Then _tokenspap = MyBase.CreateObjectSet(Of tokenspap)("tokenspap")
            Return _tokenspap
        End Get
    End Property

    Public ReadOnly Property TOrg() As ObjectSet(Of TOrg)
        Get
            If _TOrg Is Nothing Then _TOrg = MyBase.CreateObjectSet(Of TOrg)("TOrg")
            Return _TOrg
        End Get
    End Property

    Public ReadOnly Property TPlanoGuia() As ObjectSet(Of TPlanoGuia)
        Get
            If _TPlanoGuia Is Nothing Then _TPlanoGuia = MyBase.CreateObjectSet(Of TPlanoGuia)("TPlanoGuia")
            Return _TPlanoGuia
        End Get
    End Property

    Public ReadOnly Property TPlanosAmbitos() As ObjectSet(Of TPlanosAmbitos)
        Get
            If _TPlanosAmbitos Is Nothing Then _TPlanosAmbitos = MyBase.CreateObjectSet(Of TPlanosAmbitos)("TPlanosAmbitos")
            Return _TPlanosAmbitos
        End Get
    End Property

    Public ReadOnly Property TPlanosAmbitosPEPE() As ObjectSet(Of TPlanosAmbitosPEPE)
        Get
            If _TPlanosAmbitosPEPE Is Nothing Then _TPlanosAmbitosPEPE = MyBase.CreateObjectSet(Of TPlanosAmbitosPEPE)("TPlanosAmbitosPEPE")
            Return _TPlanosAmbitosPEPE
        End Get
    End Property

    Public ReadOnly Property TProfesionales() As ObjectSet(Of TProfesionales)
        Get
            If _TProfesionales Is Nothing Then _TProfesionales = MyBase.CreateObjectSet(Of TProfesionales)("TProfesionales")
            Return _TProfesionales
        End Get
    End Property

    Public ReadOnly Property TProfesionalesTf() As ObjectSet(Of TProfesionalesTf)
        Get
            If _TProfesionalesTf Is Nothing Then _TProfesionalesTf = MyBase.CreateObjectSet(Of TProfesionalesTf)("TProfesionalesTf")
            Return _TProfesionalesTf
        End Get
    End Property

    Public ReadOnly Property TpSegmentos() As ObjectSet(Of TpSegmentos)
        Get
            If _TpSegmentos Is Nothing Then _TpSegmentos = MyBase.CreateObjectSet(Of TpSegmentos)("TpSegmentos")
            Return _TpSegmentos
        End Get
    End Property

    Public ReadOnly Property TpVerticesASC() As ObjectSet(Of TpVerticesASC)
        Get
            If _TpVerticesASC Is Nothing Then _TpVerticesASC = MyBase.CreateObjectSet(Of TpVerticesASC)("TpVerticesASC")
            Return _TpVerticesASC
        End Get
    End Property

    Public ReadOnly Property TRutas() As ObjectSet(Of TRutas)
        Get
            If _TRutas Is Nothing Then _TRutas = MyBase.CreateObjectSet(Of TRutas)("TRutas")
            Return _TRutas
        End Get
    End Property

    Public ReadOnly Property tSEVCEU() As ObjectSet(Of tSEVCEU)
        Get
            If _tSEVCEU Is Nothing Then _tSEVCEU = MyBase.CreateObjectSet(Of tSEVCEU)("tSEVCEU")
            Return _tSEVCEU
        End Get
    End Property

    Public ReadOnly Property TTexRef() As ObjectSet(Of TTexRef)
        Get
            If _TTexRef Is Nothing Then _TTexRef = MyBase.CreateObjectSet(Of TTexRef)("TTexRef")
            Return _TTexRef
        End Get
    End Property

    Public ReadOnly Property TTipoAdapSegunLoua() As ObjectSet(Of TTipoAdapSegunLoua)
        Get
            If _TTipoAdapSegunLoua Is Nothing Then _TTipoAdapSegunLoua = MyBase.CreateObjectSet(Of TTipoAdapSegunLoua)("TTipoAdapSegunLoua")
            Return _TTipoAdapSegunLoua
        End Get
    End Property

    Public ReadOnly Property TTipoPlano() As ObjectSet(Of TTipoPlano)
        Get
            If _TTipoPlano Is Nothing Then _TTipoPlano = MyBase.CreateObjectSet(Of TTipoPlano)("TTipoPlano")
            Return _TTipoPlano
        End Get
    End Property

    Public ReadOnly Property TTra() As ObjectSet(Of TTra)
        Get
            If _TTra Is Nothing Then _TTra = MyBase.CreateObjectSet(Of TTra)("TTra")
            Return _TTra
        End Get
    End Property

    Public ReadOnly Property usuariospap() As ObjectSet(Of usuariospap)
        Get
            If _usuariospap Is Nothing Then _usuariospap = MyBase.CreateObjectSet(Of usuariospap)("usuariospap")
            Return _usuariospap
        End Get
    End Property

    ''' <summary>
    ''' Same lazy pattern. The entity-set name string is passed exactly as the property name, so
    ''' renaming the property without changing the string keeps it bound to the old set.
    ''' </summary>
    Public ReadOnly Property XXZ() As ObjectSet(Of XXZ)
        Get
            If _XXZ Is Nothing Then _XXZ = MyBase.CreateObjectSet(Of XXZ)("XXZ")
            Return _XXZ
        End Get
    End Property

    Public ReadOnly Property BoletinAprobaciones() As ObjectSet(Of BoletinAprobaciones)
        Get
            If _BoletinAprobaciones Is Nothing Then _BoletinAprobaciones = MyBase.CreateObjectSet(Of BoletinAprobaciones)("BoletinAprobaciones")
            Return _BoletinAprobaciones
        End Get
    End Property

    Public ReadOnly Property BoletinTramitaciones() As ObjectSet(Of BoletinTramitaciones)
        Get
            If _BoletinTramitaciones Is Nothing Then _BoletinTramitaciones = MyBase.CreateObjectSet(Of BoletinTramitaciones)("BoletinTramitaciones")
            Return _BoletinTramitaciones
        End Get
    End Property

    ''' <summary>
    ''' Exposed like any other entity set. Whether inserts or updates through it succeed depends on
    ''' how the model maps it, not on this property.
    ''' </summary>
    Public ReadOnly Property v_EstadoPlaneamiento() As ObjectSet(Of v_EstadoPlaneamiento)
        Get
            If _v_EstadoPlaneamiento Is Nothing Then _v_EstadoPlaneamiento = MyBase.CreateObjectSet(Of v_EstadoPlaneamiento)("v_EstadoPlaneamiento")
            Return _v_EstadoPlaneamiento
        End Get
    End Property

    ''' <summary>
    ''' Every AddTo method follows this pattern. AddObject puts the entity in the context's state
    ''' manager as Added under the named set, and no row is written until SaveChanges runs on this
    ''' same context. The call works whether or not the matching ObjectSet property has been read
    ''' yet. An entity that is already attached to another context cannot be added here, and the
    ''' framework throws for it.
    ''' </summary>
    Public Sub AddToacciones(acciones As acciones)
        MyBase.AddObject("acciones", acciones)
    End Sub

    Public Sub AddToc_postales(c_postales As c_postales)
        MyBase.AddObject("c_postales", c_postales)
    End Sub

    ''' <summary>
    ''' The parameter name differs only in case from the type name. Inside the method, the first
    ''' argument to AddObject is the set name string and the second is the entity.
    ''' </summary>
    Public Sub AddToDOCUDIG(dOCUDIG As DOCUDIG)
        MyBase.AddObject("DOCUDIG", dOCUDIG)
    End Sub

    Public Sub AddToDOCUDIGR(dOCUDIGR As DOCUDIGR)
        MyBase.AddObject("DOCUDIGR", dOCUDIGR)
    End Sub

    Public Sub AddToficheros(ficheros As ficheros)
        MyBase.AddObject("ficheros", ficheros)
    End Sub

    Public Sub AddTologs(logs As logs)
        MyBase.AddObject("logs", logs)
    End Sub

    Public Sub AddTopeticionesinformacion(peticionesinformacion As peticionesinformacion)
        MyBase.AddObject("peticionesinformacion", peticionesinformacion)
    End Sub

    Public Sub AddTopublicacionesnewsletter(publicacionesnewsletter As publicacionesnewsletter)
        MyBase.AddObject("publicacionesnewsletter", publicacionesnewsletter)
    End Sub

    Public Sub AddToSTGruPlane(sTGruPlane As STGruPlane)
        MyBase.AddObject("STGruPlane", sTGruPlane)
    End Sub

    Public Sub AddToSTGrupoPlano(sTGrupoPlano As STGrupoPlano)
        MyBase.AddObject("STGrupoPlano", sTGrupoPlano)
    End Sub

    Public Sub AddToSTTipoPlano(sTTipoPlano As STTipoPlano)
        MyBase.AddObject("STTipoPlano", sTTipoPlano)
    End Sub

    Public Sub AddTosysdiagrams(sysdiagrams As sysdiagrams)
        MyBase.AddObject("sysdiagrams", sysdiagrams)
    End Sub

    Public Sub AddToT_CEstPla(t_CEstPla As T_CEstPla)
        MyBase.AddObject("T_CEstPla", t_CEstPla)
    End Sub

    Public Sub AddToT_COrdMun(t_COrdMun As T_COrdMun)
        MyBase.AddObject("T_COrdMun", t_COrdMun)
    End Sub

    Public Sub AddToT_CViasPecuarias(t_CViasPecuarias As T_CViasPecuarias)
        MyBase.AddObject("T_CViasPecuarias", t_CViasPecuarias)
    End Sub

    Public Sub AddToT_LEstPla(t_LEstPla As T_LEstPla)
        MyBase.AddObject("T_LEstPla", t_LEstPla)
    End Sub

    Public Sub AddToT_LEstPla_tmp(t_LEstPla_tmp As T_LEstPla_tmp)
        MyBase.AddObject("T_LEstPla_tmp", t_LEstPla_tmp)
    End Sub

    Public Sub AddToT_LOrdMun(t_LOrdMun As T_LOrdMun)
        MyBase.AddObject("T_LOrdMun", t_LOrdMun)
    End Sub

    Public Sub AddToT_LViasPecuarias(t_LViasPecuarias As T_LViasPecuarias)
        MyBase.AddObject("T_LViasPecuarias", t_LViasPecuarias)
    End Sub

    Public Sub AddToTAmbitos(tAmbitos As TAmbitos)
        MyBase.AddObject("TAmbitos", tAmbitos)
    End Sub

    Public Sub AddToTAmbitos1(tAmbitos1 As TAmbitos1)
        MyBase.AddObject("TAmbitos1", tAmbitos1)
    End Sub

    Public Sub AddToTBios(tBios As TBios)
        MyBase.AddObject("TBios", tBios)
    End Sub

    Public Sub AddToTboletines(tboletines As Tboletines)
        MyBase.AddObject("Tboletines", tboletines)
    End Sub

    Public Sub AddToTboletines_old(tboletines_old As Tboletines_old)
        MyBase.AddObject("Tboletines_old", tboletines_old)
    End Sub

    Public Sub AddToTCartografia(tCartografia As TCartografia)
        MyBase.AddObject("TCartografia", tCartografia)
    End Sub

    Public Sub AddToTCEstTXT_2013(tCEstTXT_2013 As TCEstTXT_2013)
        MyBase.AddObject("TCEstTXT_2013", tCEstTXT_2013)
    End Sub

    Public Sub AddToTcpostal(tcpostal As Tcpostal)
        MyBase.AddObject("Tcpostal", tcpostal)
    End Sub

    Public Sub AddToTDesAmbito(tDesAmbito As TDesAmbito)
        MyBase.AddObject("TDesAmbito", tDesAmbito)
    End Sub

    Public Sub AddToTEst(tEst As TEst)
        MyBase.AddObject("TEst", tEst)
    End Sub

    Public Sub AddToTEstadisticasSu(tEstadisticasSu As TEstadisticasSu)
        MyBase.AddObject("TEstadisticasSu", tEstadisticasSu)
    End Sub

    Public Sub AddToTEstadisticasSuBytes(tEstadisticasSuBytes As TEstadisticasSuBytes)
        MyBase.AddObject("TEstadisticasSuBytes", tEstadisticasSuBytes)
    End Sub

    Public Sub AddToTEstado(tEstado As TEstado)
        MyBase.AddObject("TEstado", tEstado)
    End Sub

    Public Sub AddToTEstPla(tEstPla As TEstPla)
        MyBase.AddObject("TEstPla", tEstPla)
    End Sub

    Public Sub AddToTEstVig(tEstVig As TEstVig)
        MyBase.AddObject("TEstVig", tEstVig)
    End Sub

    Public Sub AddToTFig(tFig As TFig)
        MyBase.AddObject("TFig", tFig)
    End Sub

    Public Sub AddToTFig_BusWeb(tFig_BusWeb As TFig_BusWeb)
        MyBase.AddObject("TFig_BusWeb", tFig_BusWeb)
    End Sub

    Public Sub AddToTGrupoDoc(tGrupoDoc As TGrupoDoc)
        MyBase.AddObject("TGrupoDoc", tGrupoDoc)
    End Sub

    Public Sub AddToTIgualar(tIgualar As TIgualar)
        MyBase.AddObject("TIgualar", tIgualar)
    End Sub

    ''' <summary>
    ''' TMun objects taken from ListaMunicipios are still attached to the context that loaded them.
    ''' Adding one of them through this method on a different context is refused by the framework,
    ''' so copy the values into a new TMun first.
    ''' </summary>
    Public Sub AddToTMun(tMun As TMun)
        MyBase.AddObject("TMun", tMun)
    End Sub

    Public Sub AddToTMun1(tMun1 As TMun1)
        MyBase.AddObject("TMun1", tMun1)
    End Sub

    Public Sub AddToTMunSevilla(tMunSevilla As TMunSevilla)
        MyBase.AddObject("TMunSevilla", tMunSevilla)
    End Sub

    Public Sub AddToTNewCartografia(tNewCartografia As TNewCartografia)
        MyBase.AddObject("TNewCartografia", tNewCartografia)
    End Sub

    Public Sub AddTotokenspap(tokenspap As tokenspap)
        MyBase.AddObject("tokenspap", tokenspap)
    End Sub

    Public Sub AddToTOrg(tOrg As TOrg)
        MyBase.AddObject("TOrg", tOrg)
    End Sub

    Public Sub AddToTPlanoGuia(tPlanoGuia As TPlanoGuia)
        MyBase.AddObject("TPlanoGuia", tPlanoGuia)
    End Sub

    Public Sub AddToTPlanosAmbitos(tPlanosAmbitos As TPlanosAmbitos)
        MyBase.AddObject("TPlanosAmbitos", tPlanosAmbitos)
    End Sub

    Public Sub AddToTPlanosAmbitosPEPE(tPlanosAmbitosPEPE As TPlanosAmbitosPEPE)
        MyBase.AddObject("TPlanosAmbitosPEPE", tPlanosAmbitosPEPE)
    End Sub

    Public Sub AddToTProfesionales(tProfesionales As TProfesionales)
        MyBase.AddObject("TProfesionales", tProfesionales)
    End Sub

    Public Sub AddToTProfesionalesTf(tProfesionalesTf As TProfesionalesTf)
        MyBase.AddObject("TProfesionalesTf", tProfesionalesTf)
    End Sub

    Public Sub AddToTpSegmentos(tpSegmentos As TpSegmentos)
        MyBase.AddObject("TpSegmentos", tpSegmentos)
    End Sub

    Public Sub AddToTpVerticesASC(tpVerticesASC As TpVerticesASC)
        MyBase.AddObject("TpVerticesASC", tpVerticesASC)
    End Sub

    Public Sub AddToTRutas(tRutas As TRutas)
        MyBase.AddObject("TRutas", tRutas)
    End Sub

    Public Sub AddTotSEVCEU(tSEVCEU As tSEVCEU)
        MyBase.AddObject("tSEVCEU", tSEVCEU)
    End Sub

    Public Sub AddToTTexRef(tTexRef As TTexRef)
        MyBase.AddObject("TTexRef", tTexRef)
    End Sub

    Public Sub AddToTTipoAdapSegunLoua(tTipoAdapSegunLoua As TTipoAdapSegunLoua)
        MyBase.AddObject("TTipoAdapSegunLoua", tTipoAdapSegunLoua)
    End Sub

    Public Sub AddToTTipoPlano(tTipoPlano As TTipoPlano)
        MyBase.AddObject("TTipoPlano", tTipoPlano)
    End Sub

    Public Sub AddToTTra(tTra As TTra)
        MyBase.AddObject("TTra", tTra)
    End Sub

    Public Sub AddTousuariospap(usuariospap As usuariospap)
        MyBase.AddObject("usuariospap", usuariospap)
    End Sub

    Public Sub AddToXXZ(xXZ As XXZ)
        MyBase.AddObject("XXZ", xXZ)
    End Sub

    Public Sub AddToBoletinAprobaciones(boletinAprobaciones As BoletinAprobaciones)
        MyBase.AddObject("BoletinAprobaciones", boletinAprobaciones)
    End Sub

    Public Sub AddToBoletinTramitaciones(boletinTramitaciones As BoletinTramitaciones)
        MyBase.AddObject("BoletinTramitaciones", boletinTramitaciones)
    End Sub

    ''' <summary>
    ''' Same AddObject pattern. Whether SaveChanges can then insert the object depends on the
    ''' model's mapping for this set.
    ''' </summary>
    Public Sub AddTov_EstadoPlaneamiento(v_EstadoPlaneamiento As v_EstadoPlaneamiento)
        MyBase.AddObject("v_EstadoPlaneamiento", v_EstadoPlaneamiento)
    End Sub

    ''' <summary>
    ''' Every stored-procedure wrapper follows this pattern. Each argument becomes a named
    ''' ObjectParameter, and an argument that is Nothing or has no value becomes a parameter that
    ''' carries only its type, so the procedure still receives the parameter with a NULL value.
    ''' Example: owner_id = Nothing gives an Integer-typed parameter with no value, and the
    ''' procedure sees NULL for owner_id. The non-generic ExecuteFunction returns the number of rows
    ''' affected.
    ''' </summary>
    Public Function sp_alterdiagram(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If
        Dim owner_idParameter As ObjectParameter
        ' HasValue, not IsNot Nothing, is the test here because owner_id is a Nullable(Of
        ' Integer). A value of 0 still counts as present and is sent as 0, not NULL.
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If
        Dim versionParameter As ObjectParameter
        If version.HasValue Then
            versionParameter = New ObjectParameter("version", version)
        Else
            versionParameter = New ObjectParameter("version", GetType(Integer))
        End If
        Dim definitionParameter As ObjectParameter
        ' An empty byte array is not Nothing, so it is sent as a zero-length value. Only Nothing
        ' produces a NULL parameter.
        If definition IsNot Nothing Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If
        ' Parameter names must match the function import's parameter names in the model. The order
        ' in which they are passed here does not bind them by position.
        Return MyBase.ExecuteFunction("sp_alterdiagram", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Same null-to-typed-parameter handling as sp_alterdiagram, with the same four parameters. The
    ''' function import name passed to ExecuteFunction is the only difference in behaviour.
    ''' </summary>
    Public Function sp_creatediagram(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If
        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If
        Dim versionParameter As ObjectParameter
        If version.HasValue Then
            versionParameter = New ObjectParameter("version", version)
        Else
            versionParameter = New ObjectParameter("version", GetType(Integer))
        End If
        Dim definitionParameter As ObjectParameter
        If definition IsNot Nothing Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If
        Return MyBase.ExecuteFunction("sp_creatediagram", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Takes only the name and owner. Either one may be Nothing, which the procedure receives as
    ''' NULL.
    ''' </summary>
    Public Function sp_dropdiagram(diagramname As String, owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If
        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If
        Return MyBase.ExecuteFunction("sp_dropdiagram", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' The generic ExecuteFunction maps each returned row to sp_helpdiagramdefinition_Result. The
    ''' ObjectResult it returns can be enumerated only once, so call ToList on it if the rows are
    ''' needed more than once. Results are read from the open connection while enumerating, so
    ''' enumerate before the context is disposed.
    ''' </summary>
    Public Function sp_helpdiagramdefinition(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition_Result)
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If
        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If
        Return MyBase.ExecuteFunction(Of sp_helpdiagramdefinition_Result)("sp_helpdiagramdefinition", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Same shape as sp_helpdiagramdefinition, but rows are mapped to sp_helpdiagrams_Result.
    ''' Passing Nothing for both arguments sends NULL for both.
    ''' </summary>
    Public Function sp_helpdiagrams(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams_Result)
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If
        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If
        Return MyBase.ExecuteFunction(Of sp_helpdiagrams_Result)("sp_helpdiagrams", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' new_diagramname gets the same handling as diagramname, so a missing new name reaches the
    ''' procedure as NULL rather than as an empty string.
    ''' </summary>
    Public Function sp_renamediagram(diagramname As String, owner_id As Nullable(Of Integer), new_diagramname As String) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If
        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If
        Dim new_diagramnameParameter As ObjectParameter
        If new_diagramname IsNot Nothing Then
            new_diagramnameParameter = New ObjectParameter("new_diagramname", new_diagramname)
        Else
            new_diagramnameParameter = New ObjectParameter("new_diagramname", GetType(String))
        End If
        Return MyBase.ExecuteFunction("sp_renamediagram", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Takes no parameters and passes none. The returned Integer is the rows-affected count from
    ''' the non-generic ExecuteFunction.
    ''' </summary>
    Public Function sp_upgraddiagrams() As Integer
        Return MyBase.ExecuteFunction("sp_upgraddiagrams")
    End Function

    ''' <summary>
    ''' Builds the shared connection settings once and returns the cached object on every later
    ''' call, whatever the argument and even if the application settings change afterwards. Both
    ''' branches set the same database, password key, user and type, and differ only in which
    ''' settings key supplies the server and port. The Externo argument is not read by this code.
    ''' </summary>
    Public Shared Function ObtieneCBD(Optional Externo As Boolean = True) As tsl5.Datos.BBDD
        If bdPLANEAMIENTO Is Nothing Then
            ' The object is stored in the shared field only once all its values are set. If a line
            ' throws, the field stays Nothing and the next call tries again.
            Dim nuevo As New tsl5.Datos.BBDD
            ' The branch depends only on whether a fixed local directory exists on the machine
            ' running the code. When it exists the ...ServExt setting is used, otherwise
            ' ...ServInt.
            If System.IO.Directory.Exists("c:\jalberen.tfs") Then
                ' AppSettings returns Nothing for a missing key, and that Nothing is stored as is,
                ' so a missing database or password key only shows up later when connecting.
                nuevo.DataBase = System.Configuration.ConfigurationManager.AppSettings("BDPLProdEsquema")
                nuevo.Password = System.Configuration.ConfigurationManager.AppSettings("BDPLProdPassInt")
                nuevo.Usuario = "planuser01"
                nuevo.Tipo = TipoBD.BDSQLServer
                ' The setting must hold "server,port". Example: a value of "host,1433" gives
                ' Servidor "host" and Puerto 1433.
                Dim s As String = System.Configuration.ConfigurationManager.AppSettings("BDPLProdServExt")
                ' A value without a comma leaves Split with one element, so reading index 1 on the
                ' next line throws. A missing key makes s Nothing and this line throws. Either way
                ' the shared field is not set.
                nuevo.Servidor = s.Split(","c)(0)
                ' CInt rejects a port part that is not numeric, for example "host,abc", with an
                ' exception, so the same retry-on-next-call behaviour applies. Any text after a
                ' second comma is ignored.
                nuevo.Puerto = CInt(s.Split(","c)(1))
            Else
                nuevo.DataBase = System.Configuration.ConfigurationManager.AppSettings("BDPLProdEsquema")
                nuevo.Password = System.Configuration.ConfigurationManager.AppSettings("BDPLProdPassInt")
                nuevo.Usuario = "planuser01"
                nuevo.Tipo = TipoBD.BDSQLServer
                ' Same "server,port" format and the same failure cases as the other branch, read
                ' from the internal server key.
                Dim s As String = System.Configuration.ConfigurationManager.AppSettings("BDPLProdServInt")
                nuevo.Servidor = s.Split(","c)(0)
                nuevo.Puerto = CInt(s.Split(","c)(1))
            End If
            bdPLANEAMIENTO = nuevo
        End If
        ' Returns the cached object even when it was assigned directly from outside rather than
        ' built here.
        Return bdPLANEAMIENTO
    End Function

    ''' <summary>
    ''' Finds the ObjectContext that tracks an entity without the caller holding a reference to it.
    ''' The entity is cast to IEntityWithRelationships, and then the RelationshipManager's
    ''' non-public WrappedOwner property is read through reflection. If the runtime has no property
    ''' by that name, GetProperty returns Nothing and the GetValue call throws.
    ''' </summary>
    Public Shared Function obtieneContexto(entity As EntityObject) As ObjectContext
        ' The DirectCast throws InvalidCastException for an EntityObject subclass that does not
        ' implement IEntityWithRelationships. Passing Nothing throws before anything else runs.
        Dim rm = DirectCast(entity, IEntityWithRelationships).RelationshipManager
        Dim wrappedOwnerProperty = rm.GetType().GetProperty("WrappedOwner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim wrappedOwner As Object = wrappedOwnerProperty.GetValue(rm)
        ' wrappedOwner is typed Object, so .Context is resolved by late binding at run time. This
        ' needs Option Strict Off for this file, and a misspelled member would only fail when the
        ' line runs.
        Return wrappedOwner.Context
    End Function

    ''' <summary>
    ''' Returns a new, already opened context built from the shared settings. The caller owns it and
    ''' must dispose it to close the connection. Each call gives a separate context, so entities
    ''' from different calls are tracked separately.
    ''' </summary>
    Public Shared Function NuevaConexion() As PLANEAMIENTOEntities
        Try
            ' Fails early when ObtieneCBD has not run and bdPLANEAMIENTO was not assigned, instead
            ' of failing inside Conectar on a Nothing reference.
            If bdPLANEAMIENTO Is Nothing Then Throw New Exception("bdplaneamiento No establecido")
            Return Conectar(bdPLANEAMIENTO.Servidor, bdPLANEAMIENTO.DataBase, bdPLANEAMIENTO.Usuario, bdPLANEAMIENTO.Password, bdPLANEAMIENTO.Puerto)
        Catch ex As Exception
            ' Rethrows with the same message and keeps the original exception as InnerException,
            ' so the original stack trace stays reachable through it. The exception type is always
            ' plain Exception, which callers catching a specific type will not match.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Builds an entity connection string through the tsl5 helper from the given server, database,
    ''' credentials, the "bdPlaneamiento" name and the port, then creates a context on it.
    ''' NuevaConexion always passes Puerto explicitly, so the default of 1433 applies only to other
    ''' callers. PasswordClara is not read in this method.
    ''' </summary>
    Private Shared Function Conectar(Datasource As String, Database As String, Usuario As String, Password As String, Optional Puerto As Integer = 1433, Optional PasswordClara As Boolean = False, Optional AbrirConexion As Boolean = True) As PLANEAMIENTOEntities
        Dim m_Conexion As New PLANEAMIENTOEntities(tsl5.bbdd.ObtieneEntityConnectionStringSQLServer(Datasource, Database, Usuario, Password, "bdPlaneamiento", False, Puerto, 60))
        ' Opening here, rather than on the first query, makes network or login failures surface in
        ' this call. It also keeps the connection open for the life of the context instead of
        ' opening and closing it for each command.
        If AbrirConexion Then m_Conexion.Connection.Open()
        ' 600 seconds applies to every command run through this context, including queries,
        ' SaveChanges and the stored-procedure wrappers. It is set after the context is built, so
        ' it is separate from the 60 passed to the connection-string helper above.
        m_Conexion.CommandTimeout = 600
        Return m_Conexion
    End Function

End Class
