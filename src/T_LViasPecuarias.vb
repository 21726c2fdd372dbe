' Maps one row of the PLANEAMIENTOModel entity T_LViasPecuarias onto an Entity Framework
' EntityObject. It has an integer key, a required COD string, nullable Id, TRA, ORG, FEC, COM and
' NORDENP columns, and a single-valued link to a T_CViasPecuarias. Its shape matches T_LOrdMun
' column for column, which lets T_TablasReclamaciones.vb give both classes the same computed
' properties. The factory sets the key and COD together, since COD cannot be Nothing. Setters
' notify the object context around every write. The two navigation properties share the
' FK_T_LViasPecuarias_T_CViasPecuarias association, one exposing the related object and the other
' the EntityReference behind it.
Imports System
Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="T_LViasPecuarias")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class T_LViasPecuarias
    Inherits EntityObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new T_LViasPecuarias object.
    ''' </summary>
    ''' <param name="id_T_LViasPecuarias">Initial value of id_T_LViasPecuarias.</param>
    ''' <param name="cOD">Initial value of COD.</param>
    Public Shared Function CreateT_LViasPecuarias(ByVal id_T_LViasPecuarias As Integer, ByVal cOD As String) As T_LViasPecuarias
        Dim t_LViasPecuarias As New T_LViasPecuarias()
        ' The field is still 0 here, so a key of 0 passes silently while, for example, 3 is
        ' reported and stored.
        t_LViasPecuarias.id_T_LViasPecuarias = id_T_LViasPecuarias
        ' This must be a non-Nothing string. Otherwise COD's setter throws a ConstraintException
        ' and the factory returns nothing.
        t_LViasPecuarias.COD = cOD
        Return t_LViasPecuarias
    End Function

    #End Region
    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_T_LViasPecuarias As Integer
        Get
            Return Me._id_T_LViasPecuarias
        End Get
        Set
            ' Equal values skip the notifications, so re-assigning the key of an attached entity
            ' does not trigger the key-change error.
            If (Me._id_T_LViasPecuarias <> Value) Then
                Me.ReportPropertyChanging("id_T_LViasPecuarias")
                Me._id_T_LViasPecuarias = StructuralObject.SetValidValue(Value, "id_T_LViasPecuarias")
                Me.ReportPropertyChanged("id_T_LViasPecuarias")
            End If
        End Set
    End Property
    Private _id_T_LViasPecuarias As Integer

    ''' <summary>
    ''' An ordinary nullable column that is unrelated to the entity key id_T_LViasPecuarias.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Id As Global.System.Nullable(Of Integer)
        Get
            Return Me._Id
        End Get
        Set
            Me.ReportPropertyChanging("Id")
            Me._Id = StructuralObject.SetValidValue(Value, "Id")
            Me.ReportPropertyChanged("Id")
        End Set
    End Property
    Private _Id As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Marked IsNullable False both in the attribute and in the SetValidValue call below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property COD As String
        Get
            Return Me._COD
        End Get
        Set
            Me.ReportPropertyChanging("COD")
            ' Throws on Nothing after ReportPropertyChanging has already run, leaving _COD at its
            ' previous value.
            Me._COD = StructuralObject.SetValidValue(Value, False, "COD")
            Me.ReportPropertyChanged("COD")
        End Set
    End Property
    Private _COD As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TRA As String
        Get
            Return Me._TRA
        End Get
        Set
            Me.ReportPropertyChanging("TRA")
            Me._TRA = StructuralObject.SetValidValue(Value, True, "TRA")
            Me.ReportPropertyChanged("TRA")
        End Set
    End Property
    Private _TRA As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ORG As String
        Get
            Return Me._ORG
        End Get
        Set
            Me.ReportPropertyChanging("ORG")
            Me._ORG = StructuralObject.SetValidValue(Value, True, "ORG")
            Me.ReportPropertyChanged("ORG")
        End Set
    End Property
    Private _ORG As String

    ''' <summary>
    ''' NombreFichero reads FEC.Value, so a row whose date is Nothing yields an empty file name
    ''' rather than a path.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FEC As Global.System.Nullable(Of Date)
        Get
            Return Me._FEC
        End Get
        Set
            Me.ReportPropertyChanging("FEC")
            Me._FEC = StructuralObject.SetValidValue(Value, "FEC")
            Me.ReportPropertyChanged("FEC")
        End Set
    End Property
    Private _FEC As Global.System.Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property COM As String
        Get
            Return Me._COM
        End Get
        Set
            Me.ReportPropertyChanging("COM")
            Me._COM = StructuralObject.SetValidValue(Value, True, "COM")
            Me.ReportPropertyChanged("COM")
        End Set
    End Property
    Private _COM As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NORDENP As Global.System.Nullable(Of Integer)
        Get
            Return Me._NORDENP
        End Get
        Set
            Me.ReportPropertyChanging("NORDENP")
            Me._NORDENP = StructuralObject.SetValidValue(Value, "NORDENP")
            Me.ReportPropertyChanged("NORDENP")
        End Set
    End Property
    Private _NORDENP As Global.System.Nullable(Of Integer)

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' Excluded from XML and SOAP serialization but kept for DataContract serialization, where
    ''' IsReference on the class handles shared references.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_T_LViasPecuarias_T_CViasPecuarias", "T_CViasPecuarias")>
    Public Property T_CViasPecuarias As T_CViasPecuarias
        Get
            ' This is Nothing until the related T_CViasPecuarias has been loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_CViasPecuarias)("PLANEAMIENTOModel.FK_T_LViasPecuarias_T_CViasPecuarias", "T_CViasPecuarias").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_CViasPecuarias)("PLANEAMIENTOModel.FK_T_LViasPecuarias_T_CViasPecuarias", "T_CViasPecuarias").Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Not browsable in designers. Callers use it to reach the EntityReference itself, for example
    ''' to Load it.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property T_CViasPecuariasReference As EntityReference(Of T_CViasPecuarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_CViasPecuarias)("PLANEAMIENTOModel.FK_T_LViasPecuarias_T_CViasPecuarias", "T_CViasPecuarias")
        End Get
        Set
            ' Nothing is ignored. Any other reference is registered through
            ' InitializeRelatedReference, which attaches a deserialized EntityReference to this
            ' entity.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of T_CViasPecuarias)("PLANEAMIENTOModel.FK_T_LViasPecuarias_T_CViasPecuarias", "T_CViasPecuarias", value)
            End If
        End Set
    End Property

    #End Region
End Class
