' Holds one row of the model type v_EstadoPlaneamiento as an Entity Framework entity, with each
' column exposed as a property whose setter wraps the store in change notifications to the base
' EntityObject. A caller either builds an instance through the shared factory, which fills only
' the key, or gets one filled in by the framework. Every property write then runs in a fixed
' order: report Changing, validate and store, report Changed. That order lets change tracking see
' the value both before and after the write. id_TEstPla is the sole key and the only setter that
' skips unchanged values; every other column is nullable and notifies on every write.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' These three attributes let the same instance be binary-serialized, mapped to the conceptual type
''' named in EdmEntityTypeAttribute, and sent through data-contract serialization. IsReference:=True
''' makes that serializer write an object reached twice only once and then refer back to it, instead
''' of duplicating it.
''' </summary>
<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="v_EstadoPlaneamiento")> _
<DataContractAttribute(IsReference:=True)> _
Public Class v_EstadoPlaneamiento
    Inherits EntityObject
    #Region "Factory Method"

    ''' <summary>
    ''' Create a new v_EstadoPlaneamiento object.
    ''' </summary>
    ''' <param name="id_TEstPla">Initial value of the id_TEstPla property.</param>
    Public Shared Function Createv_EstadoPlaneamiento(ByVal id_TEstPla As Global.System.Int32) As v_EstadoPlaneamiento
        ' The instance is built with New rather than through a context, so it starts detached.
        ' Every field other than the key keeps its default: Nothing for strings and for nullable
        ' values.
        Dim v_EstadoPlaneamiento As New v_EstadoPlaneamiento()
        ' The value goes through the property, not the field, so the key setter's comparison runs.
        ' For id 0 the value already equals the field's default of 0 and no notification fires.
        ' For id 12 the setter reports Changing, stores 12 and reports Changed.
        v_EstadoPlaneamiento.id_TEstPla = id_TEstPla
        ' Example: Createv_EstadoPlaneamiento(12) returns an object whose id_TEstPla is 12 and
        ' whose NumMun, FecVig, PubLib and the other properties are all Nothing until something
        ' assigns them.
        Return v_EstadoPlaneamiento
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property id_TEstPla() As Global.System.Int32
        Get
            ' Returns the stored key as is; as a non-nullable Int32 it reads 0 until set.
            Return Me._id_TEstPla
        End Get
        Set
            ' Only a different value gets past this check. Setting 5 when 5 is stored does nothing
            ' at all, so repeated writes of the same key raise no notifications.
            If Not Me._id_TEstPla = value Then
                ' Reported before the field changes, so the base class can note the old key while
                ' it still holds. Moving this below the assignment would mean it only ever sees
                ' the new value.
                Me.ReportPropertyChanging("id_TEstPla")
                ' For a non-nullable Int32 this overload passes the value through unchanged. The
                ' property name is supplied so that any error raised names the property.
                Me._id_TEstPla = StructuralObject.SetValidValue(value, "id_TEstPla")
                ' Sent after the store, so handlers that read id_TEstPla see the new value.
                Me.ReportPropertyChanged("id_TEstPla")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the key. Writing it only through the property keeps the Changing/Changed
    ''' pair around every real change.
    ''' </summary>
    Private _id_TEstPla As Global.System.Int32

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NumMun() As Global.System.String
        Get
            Return Me._NumMun
        End Get
        Set
            ' Unlike the key, this setter has no equality check. Assigning the same text again
            ' still reports Changing and Changed, so listeners see a write even when nothing
            ' differs.
            Me.ReportPropertyChanging("NumMun")
            ' The True argument lets SetValidValue accept Nothing, matching IsNullable:=True on
            ' the attribute above. A Nothing value is stored as Nothing, not turned into an empty
            ' string.
            Me._NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            Me.ReportPropertyChanged("NumMun")
        End Set
    End Property
    Private _NumMun As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Mun() As Global.System.String
        Get
            Return Me._Mun
        End Get
        Set
            Me.ReportPropertyChanging("Mun")
            ' Same string pattern as NumMun: Nothing is accepted, and the notification pair fires
            ' on every assignment, including one that repeats the current text.
            Me._Mun = StructuralObject.SetValidValue(value, True, "Mun")
            Me.ReportPropertyChanged("Mun")
        End Set
    End Property
    Private _Mun As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FigVig() As Global.System.String
        Get
            Return Me._FigVig
        End Get
        Set
            Me.ReportPropertyChanging("FigVig")
            ' The literal "FigVig" here and in both Report calls must match the property name in
            ' the model. If the property is renamed without updating these strings, the
            ' notifications name a property that does not exist.
            Me._FigVig = StructuralObject.SetValidValue(value, True, "FigVig")
            Me.ReportPropertyChanged("FigVig")
        End Set
    End Property
    Private _FigVig As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FecVig() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            ' Nullable(Of DateTime) lets a missing date come back as Nothing rather than
            ' DateTime.MinValue. Callers must check HasValue before reading Value, or reading
            ' Value on an empty date throws.
            Return Me._FecVig
        End Get
        Set
            Me.ReportPropertyChanging("FecVig")
            ' This overload takes no nullable flag, because Nullable(Of DateTime) already carries
            ' its own empty state. Nothing is stored as an empty Nullable.
            Me._FecVig = StructuralObject.SetValidValue(value, "FecVig")
            Me.ReportPropertyChanged("FecVig")
        End Set
    End Property
    Private _FecVig As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TexRef() As Global.System.String
        Get
            Return Me._TexRef
        End Get
        Set
            Me.ReportPropertyChanging("TexRef")
            ' SetValidValue for strings only enforces the null rule. Text of any length or content
            ' is stored as given, with no trimming or length check in this setter.
            Me._TexRef = StructuralObject.SetValidValue(value, True, "TexRef")
            Me.ReportPropertyChanged("TexRef")
        End Set
    End Property
    Private _TexRef As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FecTra() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FecTra
        End Get
        Set
            Me.ReportPropertyChanging("FecTra")
            ' Same as FecVig: an unset date stays Nothing, and a date assigned twice still
            ' notifies twice.
            Me._FecTra = StructuralObject.SetValidValue(value, "FecTra")
            Me.ReportPropertyChanged("FecTra")
        End Set
    End Property
    Private _FecTra As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FigTra() As Global.System.String
        Get
            Return Me._FigTra
        End Get
        Set
            Me.ReportPropertyChanging("FigTra")
            ' FigTra has its own backing field and its own property name in the notifications.
            ' Writing it leaves FigVig untouched, and the reverse holds too.
            Me._FigTra = StructuralObject.SetValidValue(value, True, "FigTra")
            Me.ReportPropertyChanged("FigTra")
        End Set
    End Property
    Private _FigTra As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Est() As Global.System.String
        Get
            Return Me._Est
        End Get
        Set
            Me.ReportPropertyChanging("Est")
            ' Est and Estado further down are separate columns with separate fields. Assigning one
            ' never updates or notifies for the other.
            Me._Est = StructuralObject.SetValidValue(value, True, "Est")
            Me.ReportPropertyChanged("Est")
        End Set
    End Property
    Private _Est As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Fec2() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Fec2
        End Get
        Set
            Me.ReportPropertyChanging("Fec2")
            ' Fec2 follows the nullable-date pattern. Example: assigning New DateTime(2000, 1, 1)
            ' stores HasValue True, and assigning Nothing afterwards stores HasValue False.
            Me._Fec2 = StructuralObject.SetValidValue(value, "Fec2")
            Me.ReportPropertyChanged("Fec2")
        End Set
    End Property
    Private _Fec2 As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PubLib() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Nullable(Of Int32), so an absent number reads as Nothing rather than 0.
            ' PubLib.GetValueOrDefault() returns 0 in that case, and PubLib.Value throws.
            Return Me._PubLib
        End Get
        Set
            Me.ReportPropertyChanging("PubLib")
            Me._PubLib = StructuralObject.SetValidValue(value, "PubLib")
            Me.ReportPropertyChanged("PubLib")
        End Set
    End Property
    Private _PubLib As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property SubPathWeb() As Global.System.String
        Get
            Return Me._SubPathWeb
        End Get
        Set
            Me.ReportPropertyChanging("SubPathWeb")
            ' The string is stored exactly as passed. No path separators are added, removed or
            ' checked here.
            Me._SubPathWeb = StructuralObject.SetValidValue(value, True, "SubPathWeb")
            Me.ReportPropertyChanged("SubPathWeb")
        End Set
    End Property
    Private _SubPathWeb As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property EnVigorFig() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            ' Three states are possible: True, False and Nothing. Code that must tell an unknown
            ' value apart from False has to test HasValue instead of only testing for True.
            Return Me._EnVigorFig
        End Get
        Set
            Me.ReportPropertyChanging("EnVigorFig")
            Me._EnVigorFig = StructuralObject.SetValidValue(value, "EnVigorFig")
            Me.ReportPropertyChanged("EnVigorFig")
        End Set
    End Property
    Private _EnVigorFig As Global.System.Nullable(Of Global.System.Boolean)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property EnVigorTR() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._EnVigorTR
        End Get
        Set
            Me.ReportPropertyChanging("EnVigorTR")
            ' Same three-state Boolean as EnVigorFig, tracked separately under its own name.
            Me._EnVigorTR = StructuralObject.SetValidValue(value, "EnVigorTR")
            Me.ReportPropertyChanged("EnVigorTR")
        End Set
    End Property
    Private _EnVigorTR As Global.System.Nullable(Of Global.System.Boolean)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Obs() As Global.System.String
        Get
            Return Me._Obs
        End Get
        Set
            Me.ReportPropertyChanging("Obs")
            ' Free-text column with no limit in the setter. Any length rule lives elsewhere, if
            ' anywhere, not in this assignment.
            Me._Obs = StructuralObject.SetValidValue(value, True, "Obs")
            Me.ReportPropertyChanged("Obs")
        End Set
    End Property
    Private _Obs As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property RcLoua4() As Global.System.String
        Get
            Return Me._RcLoua4
        End Get
        Set
            Me.ReportPropertyChanging("RcLoua4")
            ' RcLoua4 is stored through the same nullable-string call, so Nothing passes and
            ' repeated identical writes still notify.
            Me._RcLoua4 = StructuralObject.SetValidValue(value, True, "RcLoua4")
            Me.ReportPropertyChanged("RcLoua4")
        End Set
    End Property
    Private _RcLoua4 As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property AprPar() As Global.System.String
        Get
            Return Me._AprPar
        End Get
        Set
            Me.ReportPropertyChanging("AprPar")
            ' AprPar is a plain nullable string like the others. The setter neither validates nor
            ' normalizes its content.
            Me._AprPar = StructuralObject.SetValidValue(value, True, "AprPar")
            Me.ReportPropertyChanged("AprPar")
        End Set
    End Property
    Private _AprPar As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TipoAdapParLoua5() As Global.System.String
        Get
            Return Me._TipoAdapParLoua5
        End Get
        Set
            ' TipoAdapParLoua5 and TipoAdapParLoua below are distinct columns. Each setter reports
            ' only its own name, so a listener on one never hears about the other.
            Me.ReportPropertyChanging("TipoAdapParLoua5")
            Me._TipoAdapParLoua5 = StructuralObject.SetValidValue(value, True, "TipoAdapParLoua5")
            Me.ReportPropertyChanged("TipoAdapParLoua5")
        End Set
    End Property
    Private _TipoAdapParLoua5 As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FecAdapParLOUA() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FecAdapParLOUA
        End Get
        Set
            Me.ReportPropertyChanging("FecAdapParLOUA")
            ' Nullable date. Writing Nothing clears it, and the Changing/Changed pair is still
            ' raised for that clear.
            Me._FecAdapParLOUA = StructuralObject.SetValidValue(value, "FecAdapParLOUA")
            Me.ReportPropertyChanged("FecAdapParLOUA")
        End Set
    End Property
    Private _FecAdapParLOUA As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TipoAdapParLoua() As Global.System.String
        Get
            Return Me._TipoAdapParLoua
        End Get
        Set
            Me.ReportPropertyChanging("TipoAdapParLoua")
            ' The counterpart of TipoAdapParLoua5, with a separate field. Copying a value from one
            ' to the other takes an explicit assignment, which raises its own notifications.
            Me._TipoAdapParLoua = StructuralObject.SetValidValue(value, True, "TipoAdapParLoua")
            Me.ReportPropertyChanged("TipoAdapParLoua")
        End Set
    End Property
    Private _TipoAdapParLoua As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Redactor() As Global.System.String
        Get
            Return Me._Redactor
        End Get
        Set
            Me.ReportPropertyChanging("Redactor")
            ' Stored without trimming, so "x" and "x " remain different values.
            Me._Redactor = StructuralObject.SetValidValue(value, True, "Redactor")
            Me.ReportPropertyChanged("Redactor")
        End Set
    End Property
    Private _Redactor As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TipoAdapLOUATram() As Global.System.String
        Get
            Return Me._TipoAdapLOUATram
        End Get
        Set
            Me.ReportPropertyChanging("TipoAdapLOUATram")
            ' Nullable string. Nothing and an empty string are kept distinct, because
            ' SetValidValue passes either through unchanged.
            Me._TipoAdapLOUATram = StructuralObject.SetValidValue(value, True, "TipoAdapLOUATram")
            Me.ReportPropertyChanged("TipoAdapLOUATram")
        End Set
    End Property
    Private _TipoAdapLOUATram As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property EstTramPrev() As Global.System.String
        Get
            Return Me._EstTramPrev
        End Get
        Set
            Me.ReportPropertyChanging("EstTramPrev")
            ' Same setter shape: notify, store, notify. Handlers attached to the base class see
            ' EstTramPrev change in that sequence.
            Me._EstTramPrev = StructuralObject.SetValidValue(value, True, "EstTramPrev")
            Me.ReportPropertyChanged("EstTramPrev")
        End Set
    End Property
    Private _EstTramPrev As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TramTipoAdap() As Global.System.String
        Get
            Return Me._TramTipoAdap
        End Get
        Set
            Me.ReportPropertyChanging("TramTipoAdap")
            ' Another nullable string with no equality check, so binding code that writes back
            ' unchanged text still produces change notifications.
            Me._TramTipoAdap = StructuralObject.SetValidValue(value, True, "TramTipoAdap")
            Me.ReportPropertyChanged("TramTipoAdap")
        End Set
    End Property
    Private _TramTipoAdap As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FecAdapTram() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FecAdapTram
        End Get
        Set
            Me.ReportPropertyChanging("FecAdapTram")
            ' Nullable date. Only the date-time value is stored; nothing here checks it against
            ' FecBopAdapTram or any other date.
            Me._FecAdapTram = StructuralObject.SetValidValue(value, "FecAdapTram")
            Me.ReportPropertyChanged("FecAdapTram")
        End Set
    End Property
    Private _FecAdapTram As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FecBopAdapTram() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FecBopAdapTram
        End Get
        Set
            Me.ReportPropertyChanging("FecBopAdapTram")
            ' Each date column is independent, so the setter does not keep any ordering between
            ' this date and FecAdapTram.
            Me._FecBopAdapTram = StructuralObject.SetValidValue(value, "FecBopAdapTram")
            Me.ReportPropertyChanged("FecBopAdapTram")
        End Set
    End Property
    Private _FecBopAdapTram As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NumBopFecAdapTram() As Global.System.String
        Get
            Return Me._NumBopFecAdapTram
        End Get
        Set
            Me.ReportPropertyChanging("NumBopFecAdapTram")
            ' NumBopFecAdapTram is typed as String, not as a number. Values such as leading-zero
            ' text are kept exactly as written.
            Me._NumBopFecAdapTram = StructuralObject.SetValidValue(value, True, "NumBopFecAdapTram")
            Me.ReportPropertyChanged("NumBopFecAdapTram")
        End Set
    End Property
    Private _NumBopFecAdapTram As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FecPubAprobAdapLoua() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FecPubAprobAdapLoua
        End Get
        Set
            Me.ReportPropertyChanging("FecPubAprobAdapLoua")
            ' The nullable-date setter is identical to the others. Only the name passed to the
            ' three calls changes, and it must match this property's name.
            Me._FecPubAprobAdapLoua = StructuralObject.SetValidValue(value, "FecPubAprobAdapLoua")
            Me.ReportPropertyChanged("FecPubAprobAdapLoua")
        End Set
    End Property
    Private _FecPubAprobAdapLoua As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FecPubNormUrbAdapLOUA() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FecPubNormUrbAdapLOUA
        End Get
        Set
            Me.ReportPropertyChanging("FecPubNormUrbAdapLOUA")
            ' Nothing is a valid value here. The setter stores it and still raises both
            ' notifications.
            Me._FecPubNormUrbAdapLOUA = StructuralObject.SetValidValue(value, "FecPubNormUrbAdapLOUA")
            Me.ReportPropertyChanged("FecPubNormUrbAdapLOUA")
        End Set
    End Property
    Private _FecPubNormUrbAdapLOUA As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property AdapSegunLoua() As Global.System.String
        Get
            Return Me._AdapSegunLoua
        End Get
        Set
            Me.ReportPropertyChanging("AdapSegunLoua")
            ' Nullable string with no checks beyond the null rule from the True argument.
            Me._AdapSegunLoua = StructuralObject.SetValidValue(value, True, "AdapSegunLoua")
            Me.ReportPropertyChanged("AdapSegunLoua")
        End Set
    End Property
    Private _AdapSegunLoua As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property EnVigorAdapLoua() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._EnVigorAdapLoua
        End Get
        Set
            Me.ReportPropertyChanging("EnVigorAdapLoua")
            ' A three-state Boolean like EnVigorFig. Nothing means no value was stored, which is
            ' separate from False.
            Me._EnVigorAdapLoua = StructuralObject.SetValidValue(value, "EnVigorAdapLoua")
            Me.ReportPropertyChanged("EnVigorAdapLoua")
        End Set
    End Property
    Private _EnVigorAdapLoua As Global.System.Nullable(Of Global.System.Boolean)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PubNota() As Global.System.String
        Get
            Return Me._PubNota
        End Get
        Set
            Me.ReportPropertyChanging("PubNota")
            ' PubNota accepts Nothing or any text. The notifications fire on every write.
            Me._PubNota = StructuralObject.SetValidValue(value, True, "PubNota")
            Me.ReportPropertyChanged("PubNota")
        End Set
    End Property
    Private _PubNota As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property id_TCEstTXT_2013() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._id_TCEstTXT_2013
        End Get
        Set
            Me.ReportPropertyChanging("id_TCEstTXT_2013")
            ' Nullable Int32 marked EntityKeyProperty:=False, so changing it does not alter the
            ' entity's identity, unlike id_TEstPla. It also has no equality check, so equal writes
            ' still notify.
            Me._id_TCEstTXT_2013 = StructuralObject.SetValidValue(value, "id_TCEstTXT_2013")
            Me.ReportPropertyChanged("id_TCEstTXT_2013")
        End Set
    End Property
    Private _id_TCEstTXT_2013 As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Estado() As Global.System.String
        Get
            Return Me._Estado
        End Get
        Set
            Me.ReportPropertyChanging("Estado")
            ' Estado is independent of Est above. Each has its own field and its own notification
            ' name.
            Me._Estado = StructuralObject.SetValidValue(value, True, "Estado")
            Me.ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Tipo() As Global.System.String
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            ' Tipo is a nullable string using the standard pattern. Nothing is stored as Nothing.
            Me._Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Tramite() As Global.System.String
        Get
            Return Me._Tramite
        End Get
        Set
            Me.ReportPropertyChanging("Tramite")
            ' Tramite follows the same notify-store-notify order as every non-key property in this
            ' class.
            Me._Tramite = StructuralObject.SetValidValue(value, True, "Tramite")
            Me.ReportPropertyChanged("Tramite")
        End Set
    End Property
    Private _Tramite As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            ' Fecha is the last nullable date. As with the others, Nothing clears it and still
            ' raises Changing and Changed.
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Fecha. Like every backing field here, it starts as Nothing and should only
    ''' be changed through the property so tracking sees the write.
    ''' </summary>
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)

    #End Region

End Class
