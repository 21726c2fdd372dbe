' Three Entity Framework entity classes that map rows of the PLANEAMIENTOModel conceptual model:
' TEstPla for per-municipality planning records, TEstVig for a small id/state table, and TFig,
' whose key is a string and which links to a collection of T_CEstPla. Every mapped setter wraps
' the write in ReportPropertyChanging/ReportPropertyChanged, so the object context that tracks the
' entity sees each assignment and can persist it. TEstPla also adds read-only properties that are
' not mapped. They turn stored codes into display text, or check folders under
' PLANEAMIENTOEntities.RutaInicialDocumentos, using NumMun as the folder name for each
' municipality. The static Create* functions build a detached instance that has its required
' values set.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Xml.Serialization
Imports tsl5.Extensiones
Imports System.IO

''' <summary>
''' The attributes bind the class to the TEstPla entity type of the model. IsReference:=True makes
''' the data-contract serializer keep object identity, so a graph that reaches the same entity twice
''' serializes it once.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TEstPla"), Serializable(), DataContractAttribute(IsReference:=True)>
Public Class TEstPla
    Inherits EntityObject

    ''' <summary>
    ''' Builds a detached entity whose only value set is the key; all other properties keep their
    ''' defaults (Nothing for the nullable ones) until the caller assigns them or the entity is
    ''' added to a context.
    ''' </summary>
    Public Shared Function CreateTEstPla(id_TEstPla As Integer) As TEstPla

        Dim lobj_nuevo As New TEstPla
        lobj_nuevo.id_TEstPla = id_TEstPla
        Return lobj_nuevo
    End Function

    ''' <summary>
    ''' Display text for TipoAdapParLoua. A missing value is shown as "-" and any other value is
    ''' returned unchanged.
    ''' </summary>
    Public ReadOnly Property AdaptacionParcialLOUA() As String
        Get
            ' The test runs on the result of NothingAVacio, so a Nothing value and an empty string
            ' both take the "-" branch.
            If NothingAVacio(TipoAdapParLoua) = "" Then
                Return "-"
            Else
                Return TipoAdapParLoua
            End If
        End Get
    End Property

    ''' <summary>
    ''' Display text for the in-force flag. For example, TipoAdapParLoua = "PARCIAL" with
    ''' EnVigorAdapLoua = True gives "SI", and with False gives "NO". If TipoAdapParLoua is "NO
    ''' PROCEDE", or the flag is Nothing, the result is "-" whatever the other value is.
    ''' </summary>
    Public ReadOnly Property AdaptacionParcialLOUAEnVigor() As String
        Get
            ' Or evaluates all three operands, not just the first true one. None of them throws on
            ' Nothing: a Nothing string compared with "NO PROCEDE" is False in VB, and HasValue is
            ' always callable. This test must stay ahead of the .Value read below, which would
            ' throw on an empty Nullable.
            If NothingAVacio(TipoAdapParLoua) = "" Or TipoAdapParLoua = "NO PROCEDE" Or (Not EnVigorAdapLoua.HasValue) Then
                Return "-"
            Else
                If EnVigorAdapLoua.Value Then
                    Return "SI"
                Else
                    Return "NO"
                End If
            End If
        End Get
    End Property


    ''' <summary>
    ''' True only if the municipality's PlanGenTram folder exists and holds at least one file.
    ''' Unlike the two folder checks below, an empty folder yields False here.
    ''' </summary>
    Public ReadOnly Property TieneDocumentacionEnTramite As Boolean
        Get
            ' The path is plain concatenation, so the root must already end with a backslash. If
            ' NumMun is "123", the folder is <root>Planem\Norm_Urb\123\PlanGenTram; a Nothing
            ' NumMun leaves an empty segment (Norm_Urb\\PlanGenTram).
            If Directory.Exists(PLANEAMIENTOEntities.RutaInicialDocumentos & "Planem\Norm_Urb\" & Me.NumMun & "\PlanGenTram") Then
                ' GetFiles lists only the top level, so files in subfolders do not count.
                ' Thumbs.db is left out by a case-sensitive suffix match, so a folder holding only
                ' that file counts as empty. A folder holding "THUMBS.DB" does not.
                Return Directory.GetFiles(PLANEAMIENTOEntities.RutaInicialDocumentos & "Planem\Norm_Urb\" & Me.NumMun & "\PlanGenTram").Where(Function(x) Not x.EndsWith("\Thumbs.db")).Count > 0
            Else : Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Existence of the PlanOld folder is enough to return True; its contents are not examined.
    ''' </summary>
    Public ReadOnly Property TieneDocumentacionHistorica As Boolean
        Get
            Dim ls_Direccion As String = PLANEAMIENTOEntities.RutaInicialDocumentos & "Planem\Norm_Urb\" & Me.NumMun & "\PlanOld"
            Dim lDirectorio As New DirectoryInfo(ls_Direccion)
            Return lDirectorio.Exists
        End Get
    End Property

    ''' <summary>
    ''' Same rule as above for the PlanGen folder: the folder only has to exist, even if it is
    ''' empty.
    ''' </summary>
    Public ReadOnly Property TieneDocumentacionGeneral As Boolean
        Get
            Dim ls_Direccion As String = PLANEAMIENTOEntities.RutaInicialDocumentos & "Planem\Norm_Urb\" & Me.NumMun & "\PlanGen"
            Dim lDirectorio As New DirectoryInfo(ls_Direccion)
            Return lDirectorio.Exists
        End Get
    End Property

    ''' <summary>
    ''' Path of the first file in PlanGen whose name starts with "04b", or an empty string when the
    ''' folder or any such file is missing. The path is built from the same root and NumMun as the
    ''' flags above.
    ''' </summary>
    Public ReadOnly Property ObtieneResumen As String
        Get
            Dim ls_Direccion As String = PLANEAMIENTOEntities.RutaInicialDocumentos & "Planem\Norm_Urb\" & Me.NumMun & "\PlanGen"
            Dim lDirectorio As New DirectoryInfo(ls_Direccion)
            If lDirectorio.Exists Then
                ' GetFiles does not guarantee an order, so with several "04b*" files the one
                ' returned at index 0 is not fixed.
                Dim lficheros As List(Of String) = Directory.GetFiles(ls_Direccion, "04b*").ToList
                If lficheros.Count > 0 Then
                    Return lficheros(0)
                Else
                    Return ""
                End If
            Else : Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Maps the TexRef code to a label: "TR", "DC" and "RP" get full Spanish labels. Any other
    ''' value, Nothing included, is returned as stored, because a Nothing TexRef compares unequal to
    ''' each code.
    ''' </summary>
    Public ReadOnly Property DocumentacionPosterior() As String
        Get
            If Me.TexRef = "TR" Then
                Return "TEXTO REFUNDIDO"
            ElseIf Me.TexRef = "DC" Then
                Return "DOCUMENTO COMPLEMENTARIO"
            ElseIf Me.TexRef = "RP" Then
                Return "REVISIÓN PARCIAL"
            Else
                Return Me.TexRef
            End If

        End Get
    End Property


    ''' <summary>
    ''' Entity key: it cannot be null, and the context uses it to identify the row.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property id_TEstPla() As Integer
        Get
            Return _id_TEstPla
        End Get
        Set(ByVal Value As Integer)
            ' The equality guard means that assigning the current key again raises no
            ' notifications. The change tracker refuses a real key change on an attached entity
            ' once ReportPropertyChanging runs.
            If _id_TEstPla <> Value Then
                ReportPropertyChanging("id_TEstPla")
                ' This overload only passes the value through. SetValidValue exists so that every
                ' property, key or not, goes through one validation hook.
                _id_TEstPla = StructuralObject.SetValidValue(Value, "id_TEstPla")
                ReportPropertyChanged("id_TEstPla")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field; it is written only through the property, so that change notifications are
    ''' never bypassed.
    ''' </summary>
    Private _id_TEstPla As Integer

    ''' <summary>
    ''' Municipality folder name used by every file-system property above; changing it changes which
    ''' folders they inspect.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set(ByVal Value As String)
            ' Unlike the key setter, non-key setters report a change even when the value is the
            ' same, so the change tracker may mark the property modified on a no-op assignment.
            ReportPropertyChanging("NumMun")
            ' The True argument declares the column nullable, so Nothing is stored as-is. The same
            ' pattern repeats in every String setter of this class.
            _NumMun = StructuralObject.SetValidValue(Value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property
    Private _NumMun As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Mun() As String
        Get
            Return _Mun
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Mun")
            _Mun = StructuralObject.SetValidValue(Value, True, "Mun")
            ReportPropertyChanged("Mun")
        End Set
    End Property
    Private _Mun As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FigVig() As String
        Get
            Return _FigVig
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("FigVig")
            _FigVig = StructuralObject.SetValidValue(Value, True, "FigVig")
            ReportPropertyChanged("FigVig")
        End Set
    End Property
    Private _FigVig As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FecVig() As Nullable(Of Date)
        Get
            Return _FecVig
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ReportPropertyChanging("FecVig")
            ' Nullable(Of Date) values go through the overload with no nullability flag; Nothing
            ' means the column is null.
            _FecVig = StructuralObject.SetValidValue(Value, "FecVig")
            ReportPropertyChanged("FecVig")
        End Set
    End Property
    Private _FecVig As Nullable(Of Date)

    ''' <summary>
    ''' Code that DocumentacionPosterior turns into a label.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property TexRef() As String
        Get
            Return _TexRef
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("TexRef")
            _TexRef = StructuralObject.SetValidValue(Value, True, "TexRef")
            ReportPropertyChanged("TexRef")
        End Set
    End Property
    Private _TexRef As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FecTra() As Nullable(Of Date)
        Get
            Return _FecTra
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ReportPropertyChanging("FecTra")
            _FecTra = StructuralObject.SetValidValue(Value, "FecTra")
            ReportPropertyChanged("FecTra")
        End Set
    End Property
    Private _FecTra As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FigTra() As String
        Get
            Return _FigTra
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("FigTra")
            _FigTra = StructuralObject.SetValidValue(Value, True, "FigTra")
            ReportPropertyChanged("FigTra")
        End Set
    End Property
    Private _FigTra As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Est() As String
        Get
            Return _Est
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Est")
            _Est = StructuralObject.SetValidValue(Value, True, "Est")
            ReportPropertyChanged("Est")
        End Set
    End Property
    Private _Est As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Fec2() As Nullable(Of Date)
        Get
            Return _Fec2
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ReportPropertyChanging("Fec2")
            _Fec2 = StructuralObject.SetValidValue(Value, "Fec2")
            ReportPropertyChanged("Fec2")
        End Set
    End Property
    Private _Fec2 As Nullable(Of Date)

    ''' <summary>
    ''' Nullable integer column; Nothing means null, not zero.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property PubLib() As Nullable(Of Integer)
        Get
            Return _PubLib
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ReportPropertyChanging("PubLib")
            _PubLib = StructuralObject.SetValidValue(Value, "PubLib")
            ReportPropertyChanged("PubLib")
        End Set
    End Property
    Private _PubLib As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property SubPathWeb() As String
        Get
            Return _SubPathWeb
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("SubPathWeb")
            _SubPathWeb = StructuralObject.SetValidValue(Value, True, "SubPathWeb")
            ReportPropertyChanged("SubPathWeb")
        End Set
    End Property
    Private _SubPathWeb As String

    ''' <summary>
    ''' The in-force flags in this class are three-state (True, False, Nothing); only
    ''' EnVigorAdapLoua is read by the display properties above.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property EnVigorFig() As Nullable(Of Boolean)
        Get
            Return _EnVigorFig
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            ReportPropertyChanging("EnVigorFig")
            _EnVigorFig = StructuralObject.SetValidValue(Value, "EnVigorFig")
            ReportPropertyChanged("EnVigorFig")
        End Set
    End Property
    Private _EnVigorFig As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property EnVigorTR() As Nullable(Of Boolean)
        Get
            Return _EnVigorTR
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            ReportPropertyChanging("EnVigorTR")
            _EnVigorTR = StructuralObject.SetValidValue(Value, "EnVigorTR")
            ReportPropertyChanged("EnVigorTR")
        End Set
    End Property
    Private _EnVigorTR As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Obs() As String
        Get
            Return _Obs
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Obs")
            _Obs = StructuralObject.SetValidValue(Value, True, "Obs")
            ReportPropertyChanged("Obs")
        End Set
    End Property
    Private _Obs As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property RcLoua4() As String
        Get
            Return _RcLoua4
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("RcLoua4")
            _RcLoua4 = StructuralObject.SetValidValue(Value, True, "RcLoua4")
            ReportPropertyChanged("RcLoua4")
        End Set
    End Property
    Private _RcLoua4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property AprPar() As String
        Get
            Return _AprPar
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("AprPar")
            _AprPar = StructuralObject.SetValidValue(Value, True, "AprPar")
            ReportPropertyChanged("AprPar")
        End Set
    End Property
    Private _AprPar As String

    ''' <summary>
    ''' A separate column from TipoAdapParLoua; the display properties read only TipoAdapParLoua,
    ''' never this one.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property TipoAdapParLoua5() As String
        Get
            Return _TipoAdapParLoua5
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("TipoAdapParLoua5")
            _TipoAdapParLoua5 = StructuralObject.SetValidValue(Value, True, "TipoAdapParLoua5")
            ReportPropertyChanged("TipoAdapParLoua5")
        End Set
    End Property
    Private _TipoAdapParLoua5 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FecAdapParLOUA() As Nullable(Of Date)
        Get
            Return _FecAdapParLOUA
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ReportPropertyChanging("FecAdapParLOUA")
            _FecAdapParLOUA = StructuralObject.SetValidValue(Value, "FecAdapParLOUA")
            ReportPropertyChanged("FecAdapParLOUA")
        End Set
    End Property
    Private _FecAdapParLOUA As Nullable(Of Date)

    ''' <summary>
    ''' Source value for both AdaptacionParcialLOUA and AdaptacionParcialLOUAEnVigor; setting it to
    ''' "NO PROCEDE" forces the in-force text to "-".
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property TipoAdapParLoua() As String
        Get
            Return _TipoAdapParLoua
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("TipoAdapParLoua")
            _TipoAdapParLoua = StructuralObject.SetValidValue(Value, True, "TipoAdapParLoua")
            ReportPropertyChanged("TipoAdapParLoua")
        End Set
    End Property
    Private _TipoAdapParLoua As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Redactor() As String
        Get
            Return _Redactor
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Redactor")
            _Redactor = StructuralObject.SetValidValue(Value, True, "Redactor")
            ReportPropertyChanged("Redactor")
        End Set
    End Property
    Private _Redactor As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property TipoAdapLOUATram() As String
        Get
            Return _TipoAdapLOUATram
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("TipoAdapLOUATram")
            _TipoAdapLOUATram = StructuralObject.SetValidValue(Value, True, "TipoAdapLOUATram")
            ReportPropertyChanged("TipoAdapLOUATram")
        End Set
    End Property
    Private _TipoAdapLOUATram As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property EstTramPrev() As String
        Get
            Return _EstTramPrev
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("EstTramPrev")
            _EstTramPrev = StructuralObject.SetValidValue(Value, True, "EstTramPrev")
            ReportPropertyChanged("EstTramPrev")
        End Set
    End Property
    Private _EstTramPrev As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property TramTipoAdap() As String
        Get
            Return _TramTipoAdap
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("TramTipoAdap")
            _TramTipoAdap = StructuralObject.SetValidValue(Value, True, "TramTipoAdap")
            ReportPropertyChanged("TramTipoAdap")
        End Set
    End Property
    Private _TramTipoAdap As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FecAdapTram() As Nullable(Of Date)
        Get
            Return _FecAdapTram
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ReportPropertyChanging("FecAdapTram")
            _FecAdapTram = StructuralObject.SetValidValue(Value, "FecAdapTram")
            ReportPropertyChanged("FecAdapTram")
        End Set
    End Property
    Private _FecAdapTram As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FecBopAdapTram() As Nullable(Of Date)
        Get
            Return _FecBopAdapTram
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ReportPropertyChanging("FecBopAdapTram")
            _FecBopAdapTram = StructuralObject.SetValidValue(Value, "FecBopAdapTram")
            ReportPropertyChanged("FecBopAdapTram")
        End Set
    End Property
    Private _FecBopAdapTram As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NumBopFecAdapTram() As String
        Get
            Return _NumBopFecAdapTram
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("NumBopFecAdapTram")
            _NumBopFecAdapTram = StructuralObject.SetValidValue(Value, True, "NumBopFecAdapTram")
            ReportPropertyChanged("NumBopFecAdapTram")
        End Set
    End Property
    Private _NumBopFecAdapTram As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FecPubAprobAdapLoua() As Nullable(Of Date)
        Get
            Return _FecPubAprobAdapLoua
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ReportPropertyChanging("FecPubAprobAdapLoua")
            _FecPubAprobAdapLoua = StructuralObject.SetValidValue(Value, "FecPubAprobAdapLoua")
            ReportPropertyChanged("FecPubAprobAdapLoua")
        End Set
    End Property
    Private _FecPubAprobAdapLoua As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FecPubNormUrbAdapLOUA() As Nullable(Of Date)
        Get
            Return _FecPubNormUrbAdapLOUA
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ReportPropertyChanging("FecPubNormUrbAdapLOUA")
            _FecPubNormUrbAdapLOUA = StructuralObject.SetValidValue(Value, "FecPubNormUrbAdapLOUA")
            ReportPropertyChanged("FecPubNormUrbAdapLOUA")
        End Set
    End Property
    Private _FecPubNormUrbAdapLOUA As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property AdapSegunLoua() As String
        Get
            Return _AdapSegunLoua
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("AdapSegunLoua")
            _AdapSegunLoua = StructuralObject.SetValidValue(Value, True, "AdapSegunLoua")
            ReportPropertyChanged("AdapSegunLoua")
        End Set
    End Property
    Private _AdapSegunLoua As String

    ''' <summary>
    ''' Read only when TipoAdapParLoua is present and not "NO PROCEDE"; a Nothing here also shows as
    ''' "-".
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property EnVigorAdapLoua() As Nullable(Of Boolean)
        Get
            Return _EnVigorAdapLoua
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            ReportPropertyChanging("EnVigorAdapLoua")
            _EnVigorAdapLoua = StructuralObject.SetValidValue(Value, "EnVigorAdapLoua")
            ReportPropertyChanged("EnVigorAdapLoua")
        End Set
    End Property
    Private _EnVigorAdapLoua As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property PubNota() As String
        Get
            Return _PubNota
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("PubNota")
            _PubNota = StructuralObject.SetValidValue(Value, True, "PubNota")
            ReportPropertyChanged("PubNota")
        End Set
    End Property
    Private _PubNota As String

End Class

''' <summary>
''' Entity with an integer key, a nullable IdEst and a text state; it has no navigation properties,
''' so any link through IdEst must be resolved by a query.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TEstVig"), Serializable(), DataContractAttribute(IsReference:=True)>
Public Class TEstVig
    Inherits EntityObject

    ''' <summary>
    ''' Sets only the key; IdEst and Estado stay Nothing, which the model allows.
    ''' </summary>
    Public Shared Function CreateTEstVig(id_TEstVig As Integer) As TEstVig

        Dim lobj_nuevo As New TEstVig
        lobj_nuevo.id_TEstVig = id_TEstVig
        Return lobj_nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property id_TEstVig() As Integer
        Get
            Return _id_TEstVig
        End Get
        Set(ByVal Value As Integer)
            ' The same guard as the TEstPla key: reassigning the current key raises no
            ' notifications.
            If _id_TEstVig <> Value Then
                ReportPropertyChanging("id_TEstVig")
                _id_TEstVig = StructuralObject.SetValidValue(Value, "id_TEstVig")
                ReportPropertyChanged("id_TEstVig")
            End If
        End Set
    End Property
    Private _id_TEstVig As Integer

    ''' <summary>
    ''' Nothing stands for a null column; no relationship is declared for this value in this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property IdEst() As Nullable(Of Integer)
        Get
            Return _IdEst
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ReportPropertyChanging("IdEst")
            _IdEst = StructuralObject.SetValidValue(Value, "IdEst")
            ReportPropertyChanged("IdEst")
        End Set
    End Property
    Private _IdEst As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Estado")
            _Estado = StructuralObject.SetValidValue(Value, True, "Estado")
            ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As String

End Class

''' <summary>
''' The key of this entity type is the string Fig, not the integer IgFig. Instances are compared and
''' attached by Fig.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TFig"), Serializable(), DataContractAttribute(IsReference:=True)>
Public Class TFig
    Inherits EntityObject

    ''' <summary>
    ''' Sets the three values the model declares non-nullable: IgFig, the Fig key and
    ''' SeleccionableenWeb. DesFig, Nor and IdGrupo stay Nothing.
    ''' </summary>
    Public Shared Function CreateTFig(igFig As Integer, fig As String, seleccionableenWeb As Boolean) As TFig

        Dim lobj_nuevo As New TFig
        lobj_nuevo.IgFig = igFig
        lobj_nuevo.Fig = fig
        lobj_nuevo.SeleccionableenWeb = seleccionableenWeb
        Return lobj_nuevo
    End Function

    ''' <summary>
    ''' Non-nullable but not part of the key, so it can change on an attached entity, and each
    ''' assignment is reported.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property IgFig() As Integer
        Get
            Return _IgFig
        End Get
        Set(ByVal Value As Integer)
            ReportPropertyChanging("IgFig")
            _IgFig = StructuralObject.SetValidValue(Value, "IgFig")
            ReportPropertyChanged("IgFig")
        End Set
    End Property
    Private _IgFig As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property Fig() As String
        Get
            Return _Fig
        End Get
        Set(ByVal Value As String)
            ' The guard skips notification when the key is reassigned unchanged; VB string
            ' inequality is used, not reference comparison.
            If _Fig <> Value Then
                ReportPropertyChanging("Fig")
                ' False marks the key as non-nullable: SetValidValue throws a ConstraintException
                ' for Nothing, after ReportPropertyChanging has already run.
                _Fig = StructuralObject.SetValidValue(Value, False, "Fig")
                ReportPropertyChanged("Fig")
            End If
        End Set
    End Property
    Private _Fig As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property DesFig() As String
        Get
            Return _DesFig
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("DesFig")
            _DesFig = StructuralObject.SetValidValue(Value, True, "DesFig")
            ReportPropertyChanged("DesFig")
        End Set
    End Property
    Private _DesFig As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Nor() As String
        Get
            Return _Nor
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Nor")
            _Nor = StructuralObject.SetValidValue(Value, True, "Nor")
            ReportPropertyChanged("Nor")
        End Set
    End Property
    Private _Nor As String

    ''' <summary>
    ''' A plain Boolean, so it always holds True or False; a new instance starts at False unless
    ''' CreateTFig sets it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property SeleccionableenWeb() As Boolean
        Get
            Return _SeleccionableenWeb
        End Get
        Set(ByVal Value As Boolean)
            ReportPropertyChanging("SeleccionableenWeb")
            _SeleccionableenWeb = StructuralObject.SetValidValue(Value, "SeleccionableenWeb")
            ReportPropertyChanged("SeleccionableenWeb")
        End Set
    End Property
    Private _SeleccionableenWeb As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property IdGrupo() As Nullable(Of Integer)
        Get
            Return _IdGrupo
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ReportPropertyChanging("IdGrupo")
            _IdGrupo = StructuralObject.SetValidValue(Value, "IdGrupo")
            ReportPropertyChanged("IdGrupo")
        End Set
    End Property
    Private _IdGrupo As Nullable(Of Integer)

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related collection out of XML and SOAP serialization,
    ''' while DataMember still includes it for the data-contract serializer. The relationship name
    ''' and target role must match the model's association exactly, or the lookups below fail.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_TFig_T_CEstPla", "T_CEstPla")>
    Public Property T_CEstPla() As EntityCollection(Of T_CEstPla)
        Get
            ' The collection is owned by the entity's RelationshipManager and fetched by
            ' relationship name and role each time, not stored in a field; repeated calls go
            ' through the same manager.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of T_CEstPla)("PLANEAMIENTOModel.FK_TFig_T_CEstPla", "T_CEstPla")
        End Get
        Set(ByVal Value As EntityCollection(Of T_CEstPla))
            ' Assigning Nothing is silently ignored. A non-null collection is attached as the
            ' related end, which is how a deserialized collection is wired back into the
            ' relationship.
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of T_CEstPla)("PLANEAMIENTOModel.FK_TFig_T_CEstPla", "T_CEstPla", Value)
            End If
        End Set
    End Property

End Class
