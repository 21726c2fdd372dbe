Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="T_COrdMun")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class T_COrdMun
    Inherits EntityObject

    Private _COD As String
    Private _TIT As String
    Private _MUN As String
    Private _EST As String
    Private _NOT As String
    Private _VerEnWeb As Nullable(Of Boolean)

    Public Shared Function CreateT_COrdMun(cOD As String) As T_COrdMun
        Dim entidad As T_COrdMun = New T_COrdMun
        entidad.COD = cOD
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property COD() As String
        Get
            Return _COD
        End Get
        Set(value As String)
            If _COD <> value Then
                ReportPropertyChanging("COD")
                _COD = StructuralObject.SetValidValue(value, False, "COD")
                ReportPropertyChanged("COD")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TIT() As String
        Get
            Return _TIT
        End Get
        Set(value As String)
            ReportPropertyChanging("TIT")
            _TIT = StructuralObject.SetValidValue(value, True, "TIT")
            ReportPropertyChanged("TIT")
        End Set
    End Property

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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property VerEnWeb() As Nullable(Of Boolean)
        Get
            Return _VerEnWeb
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("VerEnWeb")
            _VerEnWeb = StructuralObject.SetValidValue(value, "VerEnWeb")
            ReportPropertyChanged("VerEnWeb")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_T_LOrdMun_T_COrdMun", "T_LOrdMun")>
    Public Property T_LOrdMun() As EntityCollection(Of T_LOrdMun)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of T_LOrdMun)("PLANEAMIENTOModel.FK_T_LOrdMun_T_COrdMun", "T_LOrdMun")
        End Get
        Set(value As EntityCollection(Of T_LOrdMun))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of T_LOrdMun)("PLANEAMIENTOModel.FK_T_LOrdMun_T_COrdMun", "T_LOrdMun", value)
            End If
        End Set
    End Property

End Class
