' Maps one row of the PLANEAMIENTOModel entity T_LOrdMun onto an Entity Framework EntityObject
' keyed by an integer, with a required COD string, optional columns and a single-valued link to a
' T_COrdMun. The factory takes both the key and COD, because COD is the only non-key column
' declared non-nullable. Column setters notify the object context around each write. The
' navigation properties both resolve the FK_T_LOrdMun_T_COrdMun association through the
' RelationshipManager: T_COrdMun exposes the related object, and T_COrdMunReference exposes the
' EntityReference holding it. A partial class in T_TablasReclamaciones.vb adds members computed
' from ORG, FEC, COM and TRA.
Imports System
Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="T_LOrdMun")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class T_LOrdMun
    Inherits EntityObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new T_LOrdMun object.
    ''' </summary>
    ''' <param name="id_T_LOrdMun">Initial value of id_T_LOrdMun.</param>
    ''' <param name="cOD">Initial value of COD.</param>
    Public Shared Function CreateT_LOrdMun(ByVal id_T_LOrdMun As Integer, ByVal cOD As String) As T_LOrdMun
        Dim t_LOrdMun As New T_LOrdMun()
        t_LOrdMun.id_T_LOrdMun = id_T_LOrdMun
        ' COD's setter rejects Nothing, so CreateT_LOrdMun(1, Nothing) throws a
        ' ConstraintException instead of returning an object.
        t_LOrdMun.COD = cOD
        Return t_LOrdMun
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' The key setter writes only on a real change, so a tracked entity never reports an unchanged
    ''' key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_T_LOrdMun As Integer
        Get
            Return Me._id_T_LOrdMun
        End Get
        Set
            If (Me._id_T_LOrdMun <> Value) Then
                Me.ReportPropertyChanging("id_T_LOrdMun")
                Me._id_T_LOrdMun = StructuralObject.SetValidValue(Value, "id_T_LOrdMun")
                Me.ReportPropertyChanged("id_T_LOrdMun")
            End If
        End Set
    End Property
    Private _id_T_LOrdMun As Integer

    ''' <summary>
    ''' Id is an ordinary nullable integer column, not the entity key. The key is id_T_LOrdMun.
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
    ''' Declared non-nullable. With False passed to SetValidValue, assigning Nothing throws after
    ''' ReportPropertyChanging has run but before the field or ReportPropertyChanged is reached.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property COD As String
        Get
            Return Me._COD
        End Get
        Set
            Me.ReportPropertyChanging("COD")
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
    ''' NombreFichero in the other partial class formats this date as yyyy_MM_dd into the bulletin
    ''' file name. If the date is Nothing, that property returns an empty string.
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
    ''' XmlIgnore and SoapIgnore keep the related object out of XML and SOAP output. DataMember
    ''' keeps it in DataContract serialization, where the class-level IsReference preserves shared
    ''' references.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_T_LOrdMun_T_COrdMun", "T_COrdMun")>
    Public Property T_COrdMun As T_COrdMun
        Get
            ' Returns the EntityReference's Value, which is Nothing while the related T_COrdMun is
            ' neither loaded nor attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_COrdMun)("PLANEAMIENTOModel.FK_T_LOrdMun_T_COrdMun", "T_COrdMun").Value
        End Get
        Set
            ' Assigning through the same EntityReference lets the context track the new
            ' relationship, or its removal when Value is Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_COrdMun)("PLANEAMIENTOModel.FK_T_LOrdMun_T_COrdMun", "T_COrdMun").Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designers. It gives direct access to the EntityReference, for example to call
    ''' Load or check IsLoaded.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property T_COrdMunReference As EntityReference(Of T_COrdMun)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_COrdMun)("PLANEAMIENTOModel.FK_T_LOrdMun_T_COrdMun", "T_COrdMun")
        End Get
        Set
            ' A Nothing value is ignored and the existing reference stays. Any other value goes to
            ' InitializeRelatedReference, the route by which a deserialized reference is attached
            ' to this entity.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of T_COrdMun)("PLANEAMIENTOModel.FK_T_LOrdMun_T_COrdMun", "T_COrdMun", value)
            End If
        End Set
    End Property

    #End Region
End Class
