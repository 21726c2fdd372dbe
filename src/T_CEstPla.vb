' Maps one row of the T_CEstPla entity set in the PLANEAMIENTOModel Entity Framework model, keyed
' by COD, with scalar properties that report each change to the framework's tracking and
' navigation properties to its T_LEstPla rows and its single TFig. Most derived logic reads the
' dot-separated COD: its second segment decides EsParcelacion, the length of its third decides
' AprobadoDefinitivamente, and substrings such as ".PGOU." decide which documentation applies,
' while EST supplies EsHistorico. Those flags feed the folder check behind Codigo and the link
' built by EnlaceDocumentacionInicial. The shared ObtenerInstrumentosUrbanisticos runs a filtered
' query and splits its rows into four lists using the same flags, while FigurasRelacionadas and
' DocumentacionDisponible look at further rows through the context or the related T_LEstPla
' collection.
Imports System.Data.Objects.DataClasses
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Linq.Dynamic
Imports tsl5.Extensiones


''' <summary>
''' The attributes bind the class to the conceptual model by namespace and name and make it
''' serializable by the binary formatter and by DataContract. DataContract preserves object
''' references and is opt-in, so only members marked DataMember are included.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="T_CEstPla")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class T_CEstPla
    Inherits EntityObject

    ''' <summary>
    ''' Creates a new, unattached instance with the two non-nullable columns set, leaving every
    ''' other column Nothing until assigned. Both values go through the property setters, so a
    ''' Nothing CFI raises the framework's constraint error, while COD follows the rule described at
    ''' its setter.
    ''' </summary>
    Public Shared Function CreateT_CEstPla(cOD As String, cFI As String) As T_CEstPla
        Dim entidad As T_CEstPla = New T_CEstPla
        entidad.COD = cOD
        entidad.CFI = cFI
        Return entidad
    End Function

    ''' <summary>
    ''' Entity key column. Unlike the other setters, this one stores and reports a value only when
    ''' it differs from the current one, so assigning the same code leaves change tracking
    ''' untouched.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property COD() As String
        Get
            Return _COD
        End Get
        Set(value As String)
            ' Visual Basic string comparison treats Nothing and "" as equal. While _COD is
            ' Nothing, assigning either of them skips this block, so the non-null validation below
            ' never runs and the key stays Nothing.
            If (_COD <> value) Then
                ReportPropertyChanging("COD")
                ' Passing False as the nullability flag makes the framework reject Nothing with a
                ' constraint exception, which keeps the key non-null once a real value has been
                ' stored.
                _COD = StructuralObject.SetValidValue(value, False, "COD")
                ReportPropertyChanged("COD")
            End If
        End Set
    End Property
    Private _COD As String

    ''' <summary>
    ''' Pattern shared by the optional string columns that follow: the setter always raises the
    ''' changing and changed notifications, even for an unchanged value, and passes True so Nothing
    ''' is accepted.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TER() As String
        Get
            Return _TER
        End Get
        Set(value As String)
            ' The changing and changed notifications must bracket the field write, as the
            ' framework's change-tracking protocol requires, so that the tracker sees the old
            ' value before it is replaced.
            ReportPropertyChanging("TER")
            _TER = StructuralObject.SetValidValue(value, True, "TER")
            ReportPropertyChanged("TER")
        End Set
    End Property
    Private _TER As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SIT() As String
        Get
            Return _SIT
        End Get
        Set(value As String)
            ReportPropertyChanging("SIT")
            _SIT = StructuralObject.SetValidValue(value, True, "SIT")
            ReportPropertyChanged("SIT")
        End Set
    End Property
    Private _SIT As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property REL() As String
        Get
            Return _REL
        End Get
        Set(value As String)
            ReportPropertyChanging("REL")
            _REL = StructuralObject.SetValidValue(value, True, "REL")
            ReportPropertyChanged("REL")
        End Set
    End Property
    Private _REL As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NEO() As String
        Get
            Return _NEO
        End Get
        Set(value As String)
            ReportPropertyChanging("NEO")
            _NEO = StructuralObject.SetValidValue(value, True, "NEO")
            ReportPropertyChanged("NEO")
        End Set
    End Property
    Private _NEO As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property AUT() As String
        Get
            Return _AUT
        End Get
        Set(value As String)
            ReportPropertyChanging("AUT")
            _AUT = StructuralObject.SetValidValue(value, True, "AUT")
            ReportPropertyChanged("AUT")
        End Set
    End Property
    Private _AUT As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CMU() As String
        Get
            Return _CMU
        End Get
        Set(value As String)
            ReportPropertyChanging("CMU")
            _CMU = StructuralObject.SetValidValue(value, True, "CMU")
            ReportPropertyChanged("CMU")
        End Set
    End Property
    Private _CMU As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NCO() As String
        Get
            Return _NCO
        End Get
        Set(value As String)
            ReportPropertyChanging("NCO")
            _NCO = StructuralObject.SetValidValue(value, True, "NCO")
            ReportPropertyChanged("NCO")
        End Set
    End Property
    Private _NCO As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PRM() As String
        Get
            Return _PRM
        End Get
        Set(value As String)
            ReportPropertyChanging("PRM")
            _PRM = StructuralObject.SetValidValue(value, True, "PRM")
            ReportPropertyChanged("PRM")
        End Set
    End Property
    Private _PRM As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property MUN() As String
        Get
            Return _MUN
        End Get
        Set(value As String)
            ReportPropertyChanging("MUN")
            _MUN = StructuralObject.SetValidValue(value, True, "MUN")
            ReportPropertyChanged("MUN")
        End Set
    End Property
    Private _MUN As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NVI() As String
        Get
            Return _NVI
        End Get
        Set(value As String)
            ReportPropertyChanging("NVI")
            _NVI = StructuralObject.SetValidValue(value, True, "NVI")
            ReportPropertyChanged("NVI")
        End Set
    End Property
    Private _NVI As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property REG() As String
        Get
            Return _REG
        End Get
        Set(value As String)
            ReportPropertyChanging("REG")
            _REG = StructuralObject.SetValidValue(value, True, "REG")
            ReportPropertyChanged("REG")
        End Set
    End Property
    Private _REG As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SCA() As String
        Get
            Return _SCA
        End Get
        Set(value As String)
            ReportPropertyChanging("SCA")
            _SCA = StructuralObject.SetValidValue(value, True, "SCA")
            ReportPropertyChanged("SCA")
        End Set
    End Property
    Private _SCA As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PRO() As String
        Get
            Return _PRO
        End Get
        Set(value As String)
            ReportPropertyChanging("PRO")
            _PRO = StructuralObject.SetValidValue(value, True, "PRO")
            ReportPropertyChanged("PRO")
        End Set
    End Property
    Private _PRO As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FVI() As Date?
        Get
            Return _FVI
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FVI")
            _FVI = StructuralObject.SetValidValue(value, "FVI")
            ReportPropertyChanged("FVI")
        End Set
    End Property
    Private _FVI As Date?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FREG() As Date?
        Get
            Return _FREG
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FREG")
            _FREG = StructuralObject.SetValidValue(value, "FREG")
            ReportPropertyChanged("FREG")
        End Set
    End Property
    Private _FREG As Date?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CMO1() As String
        Get
            Return _CMO1
        End Get
        Set(value As String)
            ReportPropertyChanging("CMO1")
            _CMO1 = StructuralObject.SetValidValue(value, True, "CMO1")
            ReportPropertyChanged("CMO1")
        End Set
    End Property
    Private _CMO1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CMO2() As String
        Get
            Return _CMO2
        End Get
        Set(value As String)
            ReportPropertyChanging("CMO2")
            _CMO2 = StructuralObject.SetValidValue(value, True, "CMO2")
            ReportPropertyChanged("CMO2")
        End Set
    End Property
    Private _CMO2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CFI() As String
        Get
            Return _CFI
        End Get
        Set(value As String)
            ReportPropertyChanging("CFI")
            _CFI = StructuralObject.SetValidValue(value, False, "CFI")
            ReportPropertyChanged("CFI")
        End Set
    End Property
    Private _CFI As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ATN() As String
        Get
            Return _ATN
        End Get
        Set(value As String)
            ReportPropertyChanging("ATN")
            _ATN = StructuralObject.SetValidValue(value, True, "ATN")
            ReportPropertyChanged("ATN")
        End Set
    End Property
    Private _ATN As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PLI() As Double?
        Get
            Return _PLI
        End Get
        Set(value As Double?)
            ReportPropertyChanging("PLI")
            _PLI = StructuralObject.SetValidValue(value, "PLI")
            ReportPropertyChanged("PLI")
        End Set
    End Property
    Private _PLI As Double?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FIG() As String
        Get
            Return _FIG
        End Get
        Set(value As String)
            ReportPropertyChanging("FIG")
            _FIG = StructuralObject.SetValidValue(value, True, "FIG")
            ReportPropertyChanged("FIG")
        End Set
    End Property
    Private _FIG As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EST() As String
        Get
            Return _EST
        End Get
        Set(value As String)
            ReportPropertyChanging("EST")
            _EST = StructuralObject.SetValidValue(value, True, "EST")
            ReportPropertyChanged("EST")
        End Set
    End Property
    Private _EST As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NOR() As Double?
        Get
            Return _NOR
        End Get
        Set(value As Double?)
            ReportPropertyChanging("NOR")
            _NOR = StructuralObject.SetValidValue(value, "NOR")
            ReportPropertyChanged("NOR")
        End Set
    End Property
    Private _NOR As Double?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DEN() As String
        Get
            Return _DEN
        End Get
        Set(value As String)
            ReportPropertyChanging("DEN")
            _DEN = StructuralObject.SetValidValue(value, True, "DEN")
            ReportPropertyChanged("DEN")
        End Set
    End Property
    Private _DEN As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FES() As Date?
        Get
            Return _FES
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FES")
            _FES = StructuralObject.SetValidValue(value, "FES")
            ReportPropertyChanged("FES")
        End Set
    End Property
    Private _FES As Date?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property UBI() As Double?
        Get
            Return _UBI
        End Get
        Set(value As Double?)
            ReportPropertyChanging("UBI")
            _UBI = StructuralObject.SetValidValue(value, "UBI")
            ReportPropertyChanged("UBI")
        End Set
    End Property
    Private _UBI As Double?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NL1() As Double?
        Get
            Return _NL1
        End Get
        Set(value As Double?)
            ReportPropertyChanging("NL1")
            _NL1 = StructuralObject.SetValidValue(value, "NL1")
            ReportPropertyChanged("NL1")
        End Set
    End Property
    Private _NL1 As Double?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NL2() As Double?
        Get
            Return _NL2
        End Get
        Set(value As Double?)
            ReportPropertyChanging("NL2")
            _NL2 = StructuralObject.SetValidValue(value, "NL2")
            ReportPropertyChanged("NL2")
        End Set
    End Property
    Private _NL2 As Double?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NL3() As Double?
        Get
            Return _NL3
        End Get
        Set(value As Double?)
            ReportPropertyChanging("NL3")
            _NL3 = StructuralObject.SetValidValue(value, "NL3")
            ReportPropertyChanged("NL3")
        End Set
    End Property
    Private _NL3 As Double?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EXPCPOTU() As String
        Get
            Return _EXPCPOTU
        End Get
        Set(value As String)
            ReportPropertyChanging("EXPCPOTU")
            _EXPCPOTU = StructuralObject.SetValidValue(value, True, "EXPCPOTU")
            ReportPropertyChanged("EXPCPOTU")
        End Set
    End Property
    Private _EXPCPOTU As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PAS() As Boolean?
        Get
            Return _PAS
        End Get
        Set(value As Boolean?)
            ReportPropertyChanging("PAS")
            _PAS = StructuralObject.SetValidValue(value, "PAS")
            ReportPropertyChanged("PAS")
        End Set
    End Property
    Private _PAS As Boolean?

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property OBS() As String
        Get
            Return _OBS
        End Get
        Set(value As String)
            ReportPropertyChanging("OBS")
            _OBS = StructuralObject.SetValidValue(value, True, "OBS")
            ReportPropertyChanged("OBS")
        End Set
    End Property
    Private _OBS As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property [NOT]() As String
        Get
            Return _NOT
        End Get
        Set(value As String)
            ReportPropertyChanging("NOT")
            _NOT = StructuralObject.SetValidValue(value, True, "NOT")
            ReportPropertyChanged("NOT")
        End Set
    End Property
    Private _NOT As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DOCDEFAUT() As String
        Get
            Return _DOCDEFAUT
        End Get
        Set(value As String)
            ReportPropertyChanging("DOCDEFAUT")
            _DOCDEFAUT = StructuralObject.SetValidValue(value, True, "DOCDEFAUT")
            ReportPropertyChanged("DOCDEFAUT")
        End Set
    End Property
    Private _DOCDEFAUT As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TIPDOC() As String
        Get
            Return _TIPDOC
        End Get
        Set(value As String)
            ReportPropertyChanging("TIPDOC")
            _TIPDOC = StructuralObject.SetValidValue(value, True, "TIPDOC")
            ReportPropertyChanged("TIPDOC")
        End Set
    End Property
    Private _TIPDOC As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumRegLocal() As String
        Get
            Return _NumRegLocal
        End Get
        Set(value As String)
            ReportPropertyChanging("NumRegLocal")
            _NumRegLocal = StructuralObject.SetValidValue(value, True, "NumRegLocal")
            ReportPropertyChanged("NumRegLocal")
        End Set
    End Property
    Private _NumRegLocal As String

    ''' <summary>
    ''' One-to-many navigation over FK_T_LEstPla_T_CEstPla. XML and SOAP serializers skip it, but
    ''' DataContract serialization includes it.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_T_LEstPla_T_CEstPla", "T_LEstPla")>
    Public Property T_LEstPla() As EntityCollection(Of T_LEstPla)
        Get
            ' The collection comes from the relationship manager on each read instead of from a
            ' field of this class, so there is no local copy to keep in step.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_CEstPla", "T_LEstPla")
        End Get
        Set(value As EntityCollection(Of T_LEstPla))
            ' Assigning Nothing is ignored and leaves the current collection in place. Only a
            ' non-null collection is handed to the manager to initialise the relationship.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_CEstPla", "T_LEstPla", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_TFig_T_CEstPla", "TFig")>
    Public Property TFig() As TFig
        Get
            ' Reads the related TFig through its reference end. Value is Nothing when none is set
            ' or loaded, which is why the relation logic below checks TFig before using it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TFig)("PLANEAMIENTOModel.FK_TFig_T_CEstPla", "TFig").Value
        End Get
        Set(value As TFig)
            ' Assigning Nothing here clears the relationship, unlike the collection setter above,
            ' which ignores Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TFig)("PLANEAMIENTOModel.FK_TFig_T_CEstPla", "TFig").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the reference end itself, so the TFig can be loaded or its key read without going
    ''' through Value. The Browsable attribute hides it from property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property TFigReference() As EntityReference(Of TFig)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TFig)("PLANEAMIENTOModel.FK_TFig_T_CEstPla", "TFig")
        End Get
        Set(value As EntityReference(Of TFig))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TFig)("PLANEAMIENTOModel.FK_TFig_T_CEstPla", "TFig", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Grants access when Restricciones is empty or CMU starts with "000". Otherwise, the first
    ''' three characters of CMU must appear as a whole comma-separated entry. For Restricciones
    ''' "280,410" and CMU "41091", the test string ",280,410," contains ",410,", giving True; for
    ''' CMU "41291" the search is for ",412," and the result is False.
    ''' </summary>
    Function TienePermisos(Restricciones As String) As Boolean
        If Restricciones <> "" Then
            If CMU.StartsWith("000") Then
                Return True
            Else
                ' Wrapping both sides in commas limits the match to whole entries, so an entry
                ' "41" cannot match the prefix "410". CMU needs at least three characters for
                ' Substring.
                Return ("," & Restricciones & ",").Contains("," & CMU.Substring(0, 3) & ",")
            End If
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Resolves the text in REL into related rows of the same table, keeps only rows that have a
    ''' TFig, and orders them by TFig.Nor and then NOR. It returns Nothing rather than an empty list
    ''' when REL is Nothing or empty, so callers must test for it. Duplicates are kept when several
    ''' entries resolve to the same row.
    ''' </summary>
    ReadOnly Property FigurasRelacionadas As List(Of T_CEstPla)
        Get
            If REL IsNot Nothing AndAlso REL <> "" Then
                ' Every lookup below goes through the context returned by ObtieneContexto for this
                ' entity, and each entry runs its own query.
                Dim BD As PLANEAMIENTOEntities = Me.ObtieneContexto


                ' Two formats are recognised. With at least one '#', REL is a list of
                ' '#'-separated groups whose untrimmed '-'-separated entries may be full codes.
                ' Without '#', entries are only '-'-separated, they are trimmed, and they are
                ' always resolved by suffix.
                If REL.Contains("#") Then
                    'Son varias figuras relacionadas
                    Dim rr() As String = REL.Split("#")
                    Dim TodasRel As New List(Of T_CEstPla)

                    For Each cadRel As String In rr
                        ' Empty groups produced by doubled or trailing '#' characters are skipped.
                        If cadRel <> "" Then
                            Dim FR() As String = cadRel.Split("-")
                            For Each FigRel As String In FR
                                If FigRel <> "" Then
                                    ' Because '-' separates entries, a hyphen inside a full code
                                    ' is written as '_' and restored here, so the entry "A.B.X_1"
                                    ' is looked up as "A.B.X-1". The '#'-free branch does no such
                                    ' replacement.
                                    FigRel = FigRel.Replace("_", "-")
                                    If FigRel.Contains(".") Then 'La figura se identifica con un código completo
                                        ' A full code that is not found, or has no TFig, is skipped without notice.
                                        Dim T As T_CEstPla = (From X As T_CEstPla In BD.T_CEstPla Where X.COD = FigRel).FirstOrDefault
                                        If T IsNot Nothing AndAlso T.TFig IsNot Nothing Then
                                            TodasRel.Add(T)
                                        End If
                                    Else
                                        'El código de la figura relacionada está incompleto. Antes se identificaban con el texto del nombre de la figura
                                        Dim N As String = COD.Split(".")(0) + "."
                                        ' The suffix lookup is limited to the current row's first
                                        ' COD segment. With COD "ABC.PGOU.12" and entry "PPAR", N
                                        ' is "ABC.", and every code starting with "ABC." and
                                        ' ending with ".PPAR" is taken, so one entry can yield
                                        ' several rows.
                                        Dim LT As List(Of T_CEstPla) = (From X As T_CEstPla In BD.T_CEstPla Where X.COD.StartsWith(N) AndAlso X.COD.EndsWith("." & FigRel)).ToList
                                        For Each T As T_CEstPla In LT
                                            If T.TFig IsNot Nothing Then
                                                TodasRel.Add(T)
                                            End If
                                        Next
                                    End If
                                End If
                            Next
                        End If
                    Next

                    ' Sorting happens in memory on the collected list. x.TFig is non-null here
                    ' because rows without a TFig were left out while collecting.
                    Return TodasRel.OrderBy(Function(x) x.TFig.Nor).ThenBy(Function(x) x.NOR).ToList
                Else
                    Dim TodasRel As New List(Of T_CEstPla)
                    Dim FR() As String = REL.Split("-")
                    For Each FigRel As String In FR
                        ' Only this branch trims entries, so "A - B" yields "A" and "B".
                        FigRel = FigRel.Trim
                        If FigRel <> "" Then
                            Dim N As String = COD.Split(".")(0) + "."
                            Dim LT As List(Of T_CEstPla) = (From X As T_CEstPla In BD.T_CEstPla Where X.COD.StartsWith(N) And X.COD.EndsWith("." & FigRel)).ToList
                            For Each T As T_CEstPla In LT
                                If T.TFig IsNot Nothing Then
                                    TodasRel.Add(T)
                                End If
                            Next
                        End If
                    Next

                    Return TodasRel.OrderBy(Function(x) x.TFig.Nor).ThenBy(Function(x) x.NOR).ToList
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns True without looking at related rows when COD contains one of four segment markers
    ''' or EST is one of seven listed states. Otherwise, the result depends on whether any related
    ''' T_LEstPla has TRA equal to AVANCE, APRINI, AMEXPU or APRDEF. Unlike ContieneDocumentos, it
    ''' does not consult the file system.
    ''' </summary>
    ReadOnly Property DocumentacionDisponible As Boolean
        Get
            'Determina si la figura tiene documentación disponible aunque sea trámite
            If COD.Contains(".PGOM.") OrElse COD.Contains(".PBOM.") OrElse COD.Contains(".PGOU.") OrElse COD.Contains(".NSM.") Then
                Return True
            Else
                ' The comparisons are exact and case-sensitive, so a value such as "Avance" falls
                ' through to the check on related rows.
                If EST = "AVANCE" OrElse EST = "EVALUACION AMBIENTAL" OrElse EST = "AP-DEFINITIVA" OrElse EST = "INFORMACION PUBLICA" OrElse EST = "INFORMADO" OrElse EST = "AP-PROVISIONAL" Then
                    Return True
                ElseIf EST = "AP-INICIAL" Then
                    Return True
                Else
                    'Tengo que determinar si hay documentación utilizable.
                    Return Me.T_LEstPla.Any(Function(X) (X.TRA = "AVANCE" OrElse X.TRA = "APRINI" OrElse X.TRA = "AMEXPU") OrElse X.TRA = "APRDEF")
                End If

            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns True when the third dot-separated segment of COD is shorter than four characters.
    ''' "ABC.PGOU.12" gives "12", length 2, so True; "ABC.PGOU.ABCDE" gives length 5, so False. COD
    ''' needs at least three segments or the index throws.
    ''' </summary>
    Public ReadOnly Property AprobadoDefinitivamente() As Boolean
        Get
            'Devuelve un valor que indica que la figura está aprobada definitivamente o no
            Return COD.Split(".")(2).Length < 4
        End Get

    End Property


    Public ReadOnly Property EsHistorico() As Boolean
        Get
            ' Exact, case-sensitive match against three EST values; Or evaluates all three
            ' comparisons.
            Return EST = "HISTORICO" Or EST = "ANULADO" Or EST = "NO VIGENTE"
        End Get
    End Property


    ''' <summary>
    ''' Looks only at the second COD segment, which must equal "M-PPAR" or "PPAR" exactly, and
    ''' throws for a COD without a dot. ObtenerInstrumentosUrbanisticos uses it to place rows in pdp
    ''' regardless of approval state.
    ''' </summary>
    Public ReadOnly Property EsParcelacion() As Boolean
        Get
            Dim S As String = COD.Split(".")(1)
            Return S = "M-PPAR" Or S = "PPAR"
        End Get
    End Property


    ''' <summary>
    ''' Display form of COD, with " *" appended when ContieneDocumentos finds no folder, so each
    ''' read performs a directory check.
    ''' </summary>
    ReadOnly Property Codigo As String
        Get
            If ContieneDocumentos Then
                Return COD
            Else
                Return COD & " *"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns empty text when FVI has no value. Otherwise, the date goes through Visual Basic's
    ''' implicit Date-to-String conversion, whose format follows the current culture.
    ''' </summary>
    ReadOnly Property FechaVisado As String
        Get
            If Not FVI.HasValue Then
                Return ""
            Else
                Return FVI.Value
            End If
        End Get
    End Property

    ReadOnly Property ContieneDocumentos As Boolean
        Get
            ' Builds RutaInicialDocumentos + "Planem\Norm_Urb\" + the first three CMU characters +
            ' "\" + SubDirectorio + "\" + COD + "\" and tests whether that folder exists. For CMU
            ' "41091", an approved COD "A.B.12" and root "D:\Docs\", it checks
            ' "D:\Docs\Planem\Norm_Urb\410\PlanDes\A.B.12\". The root is joined without a
            ' separator, so it must end in one.
            Try
                Dim Provincia As String = CMU.Substring(0, 3)
                Return PLANEAMIENTOEntities.RutaInicialDocumentos <> "" AndAlso IO.Directory.Exists(PLANEAMIENTOEntities.RutaInicialDocumentos + "Planem\Norm_Urb\" + Provincia + "\" + SubDirectorio + "\" + COD + "\")
            Catch ex As Exception
                ' Any failure, such as a CMU shorter than three characters or a COD with fewer
                ' than three segments reaching AprobadoDefinitivamente, yields False instead of an
                ' exception.
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Chooses the folder from the approval state alone; historic status plays no part here, unlike
    ''' in TipoDocumentacionInicial.
    ''' </summary>
    ReadOnly Property SubDirectorio As String
        Get
            If AprobadoDefinitivamente Then
                Return "PlanDes"
            Else
                Return "PlanDesTram"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Result of TipoDocumentacionInicial, which EnlaceDocumentacionInicial maps to a link;
    ''' SIN_DOCUMENTACION yields an empty link.
    ''' </summary>
    Public Enum TipoDocumentacionInicialEnum
        SIN_DOCUMENTACION
        DOCUMENTACION_GENERAL
        DOCUMENTACION_EN_TRAMITE
        DOCUMENTACION_HISTORICA
    End Enum

    ReadOnly Property TipoDocumentacionInicial() As TipoDocumentacionInicialEnum
        Get
            'Determina el tipo de documentación que habría que mostrar en el visor de planeamiento
            'Si no es PGOU o si es de la AOT  devuelve sin documentación
            'Si es histórico devuelve mostrar la documentación general de la figura (la última aprobada)
            'Si es PGOU en trámite, devuelve mostrar la documentación publicada
            'El resto muestra la documentación general

            If Not (COD.Contains(".PGOU.") OrElse COD.Contains(".PGMO.") OrElse COD.Contains(".NSM.") OrElse COD.Contains(".PGOU-LOUA.") OrElse COD.Contains(".DSU.") OrElse COD.Contains(".DSU-LOUA.") OrElse COD.Contains(".PGOM.") OrElse COD.Contains(".PBOM.") OrElse COD.Contains(".POU.")) Then
                ' A code without one of the nine listed segment markers stops here, whatever its
                ' EST or approval state.
                Return TipoDocumentacionInicialEnum.SIN_DOCUMENTACION
            ElseIf EsHistorico Then
                ' The historic check comes before the approval check, so a code containing
                ' ".PGOU." with EST "ANULADO" gives DOCUMENTACION_HISTORICA even when its third
                ' segment is short.
                Return TipoDocumentacionInicialEnum.DOCUMENTACION_HISTORICA
            ElseIf AprobadoDefinitivamente Then
                Return TipoDocumentacionInicialEnum.DOCUMENTACION_GENERAL
            Else
                Return TipoDocumentacionInicialEnum.DOCUMENTACION_EN_TRAMITE
            End If
        End Get
    End Property

    ''' <summary>
    ''' Builds a relative page link carrying CMU, a backslash and a folder name chosen by
    ''' TipoDocumentacionInicial. For CMU "41091" in the in-progress case, the result is
    ''' "DocumentacionDisponible.aspx?u=41091\PlanGenTram". Unlike ContieneDocumentos, it uses the
    ''' full CMU rather than its first three characters.
    ''' </summary>
    ReadOnly Property EnlaceDocumentacionInicial() As String
        Get
            Select Case TipoDocumentacionInicial
                Case TipoDocumentacionInicialEnum.DOCUMENTACION_GENERAL
                    Return "DocumentacionDisponible.aspx?u=" + CMU + "\PlanGen"
                Case TipoDocumentacionInicialEnum.DOCUMENTACION_EN_TRAMITE
                    Return "DocumentacionDisponible.aspx?u=" + CMU + "\PlanGenTram"
                Case TipoDocumentacionInicialEnum.DOCUMENTACION_HISTORICA
                    Return "DocumentacionDisponible.aspx?u=" + CMU + "\PlanOld"
                Case Else
                    Return ""
            End Select

        End Get
    End Property

    ''' <summary>
    ''' Backing field for a value held only in memory. The property has no model or DataMember
    ''' attribute, so it is neither tracked, nor saved, nor included in DataContract serialization,
    ''' and a freshly queried row has it as Nothing.
    ''' </summary>
    Dim _EstadoTramitacion As String
    Property EstadoTramitacion() As String
        Get
            Return _EstadoTramitacion
        End Get
        Set(value As String)
            _EstadoTramitacion = value
        End Set
    End Property

    ''' <summary>
    ''' Runs one filtered query and splits its rows into four ByRef lists, each replaced on return.
    ''' fcad holds rows where AprobadoDefinitivamente is true and fsad rows where it is false, both
    ''' excluding EsHistorico and EsParcelacion rows; pdp holds every EsParcelacion row and hist
    ''' every EsHistorico row. Each row lands in at least one list, and a row that is both
    ''' EsHistorico and EsParcelacion appears in both pdp and hist. Empty strings and a FechaInicial
    ''' without a value switch their filters off.
    ''' </summary>
    Shared Sub ObtenerInstrumentosUrbanisticos(bd As PLANEAMIENTOEntities, Restricciones As String, CodigoMunicipio As String, Figura As String, TextoABuscar As String, FechaInicial As Date?, ByRef fcad As List(Of T_CEstPla), ByRef fsad As List(Of T_CEstPla), ByRef pdp As List(Of T_CEstPla), ByRef hist As List(Of T_CEstPla))

        Dim Q As IQueryable(Of T_CEstPla)
        Dim Param(0) As Object

        ' T_LEstPla is eager-loaded only when a date filter is requested, because that filter runs
        ' in memory after the query and needs the related rows on each entity.
        If FechaInicial.HasValue Then
            Q = bd.T_CEstPla.Include("T_LEstPla").AsQueryable
        Else
            Q = bd.T_CEstPla.AsQueryable
        End If

        ' The conditions accumulate: each Where narrows Q, so all supplied filters must hold
        ' together.
        If Restricciones <> "" Then
            Dim rr() As String = Restricciones.Split(",")
            ' Builds a Dynamic LINQ expression with numbered parameters instead of inserting the
            ' entries into the text. For example, "280,410" gives "(CMU.StartsWith("000") Or
            ' CMU.StartsWith(@0) Or CMU.StartsWith(@1))" with parameters "280" and "410". Here
            ' entries act as untrimmed prefixes, unlike the exact three-character comparison in
            ' TienePermisos.
            Dim Expresion As String = "(CMU.StartsWith(""000"")"
            Dim ParamRestricciones As New List(Of Object)
            For Each Pr As String In rr
                Expresion &= " Or CMU.StartsWith(@" & ParamRestricciones.Count & ")"
                ParamRestricciones.Add(Pr)
            Next
            Expresion &= ")"
            Q = Q.Where(Expresion, ParamRestricciones.ToArray)
        End If

        If CodigoMunicipio <> "" Then
            ' StartsWith makes CodigoMunicipio a prefix, so a short value selects every CMU that
            ' begins with it.
            Q = Q.Where(Function(X) X.CMU.StartsWith(CodigoMunicipio))
        End If

        If Figura <> "" Then
            ' First throws when no TFig has Fig equal to Figura. The row filter then keeps rows
            ' whose TFig matches that id on either of two of its fields.
            Dim IdGrupo As Integer = bd.TFig.First(Function(x) x.Fig = Figura).IgFig
            Q = Q.Where(Function(X) X.TFig.IgFig = IdGrupo Or X.TFig.IdGrupo = IdGrupo)
        End If

        If TextoABuscar <> "" Then
            Dim CamposTexto() As String = {"DEN", "COD"}
            ' The search expression over DEN and COD comes from an external helper, combined with
            ' "and", and is applied with Param as its parameter array.
            Dim Expresion As String = tsWPF.Utilidades.Varias.GeneraExpresionBusqueda(TextoABuscar, Nothing, CamposTexto, Nothing, Nothing, "and")
            Q = Q.Where(Expresion, Param)
        End If

        ' ToList runs the database query here; the date filter and the four splits below work on
        ' this materialised list.
        Dim L As List(Of T_CEstPla) = Q.OrderBy(Function(x) x.TFig.Nor).ThenBy(Function(x) x.NOR).ToList
        If FechaInicial.HasValue Then
            ' Keeps only rows with at least one related T_LEstPla dated on or after FechaInicial,
            ' so rows with no related rows, or only undated ones, are dropped.
            L = L.Where(Function(X) X.T_LEstPla.Any(Function(y) y.FEC.HasValue AndAlso y.FEC >= FechaInicial.Value)).ToList
        End If
        'Vigente o PDP. En trámite

        fcad = L.Where(Function(x) x.AprobadoDefinitivamente And Not x.EsHistorico And Not x.EsParcelacion).OrderBy(Function(x) x.TFig.Nor).ThenBy(Function(x) x.NOR).ToList
        ' The non-short-circuit And evaluates AprobadoDefinitivamente, EsHistorico and
        ' EsParcelacion for every row, so a COD with fewer than three segments throws here even
        ' for a historic row.
        fsad = L.Where(Function(x) Not x.AprobadoDefinitivamente And Not x.EsHistorico And Not x.EsParcelacion).OrderBy(Function(x) x.TFig.Nor).ThenBy(Function(x) x.NOR).ToList
        pdp = L.Where(Function(x) x.EsParcelacion).OrderBy(Function(x) x.TFig.Nor).ThenBy(Function(x) x.NOR).ToList
        hist = L.Where(Function(x) (x.EsHistorico)).OrderBy(Function(x) x.TFig.Nor).ThenBy(Function(x) x.NOR).ToList

    End Sub

    ''' <summary>
    ''' Returns the related T_LEstPla rows in memory, ordered by Orden ascending and then by FEC
    ''' descending within the same Orden, so the latest dated row comes first. A missing nullable
    ''' ranks lowest, so rows without FEC sort after the dated ones in each Orden.
    ''' </summary>
    Function ObtieneListaTramites() As List(Of T_LEstPla)
        'Obtiene la lista de trámites ordenada por orden ascendente y si es trámite, ascendiendo fecha (los últimos primeros)
        Return Me.T_LEstPla.ToList.OrderBy(Function(x) x.Orden).ThenByDescending(Function(x) x.FEC).ToList

    End Function


End Class
