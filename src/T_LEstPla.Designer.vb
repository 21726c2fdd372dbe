Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="T_LEstPla")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class T_LEstPla
    Inherits EntityObject

    Private _id_T_LEstPla As Integer
    Private _Id As Nullable(Of Integer)
    Private _COD As String
    Private _TRA As String
    Private _ORG As String
    Private _FEC As Nullable(Of DateTime)
    Private _COM As String
    Private _NORDENP As Nullable(Of Integer)
    Private _sel As Nullable(Of Boolean)
    Private _env As Nullable(Of Boolean)
    Private _fecEnvio As Nullable(Of DateTime)

    Public Shared Function CreateT_LEstPla(id_T_LEstPla As Integer, cOD As String) As T_LEstPla
        Dim entidad As T_LEstPla = New T_LEstPla
        entidad.id_T_LEstPla = id_T_LEstPla
        entidad.COD = cOD
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_T_LEstPla() As Integer
        Get
            Return _id_T_LEstPla
        End Get
        Set(value As Integer)
            If _id_T_LEstPla <> value Then
                ReportPropertyChanging("id_T_LEstPla")
                _id_T_LEstPla = StructuralObject.SetValidValue(value, "id_T_LEstPla")
                ReportPropertyChanged("id_T_LEstPla")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Id() As Nullable(Of Integer)
        Get
            Return _Id
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Id")
            _Id = StructuralObject.SetValidValue(value, "Id")
            ReportPropertyChanged("Id")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property COD() As String
        Get
            Return _COD
        End Get
        Set(value As String)
            ReportPropertyChanging("COD")
            _COD = StructuralObject.SetValidValue(value, False, "COD")
            ReportPropertyChanged("COD")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TRA() As String
        Get
            Return _TRA
        End Get
        Set(value As String)
            ReportPropertyChanging("TRA")
            _TRA = StructuralObject.SetValidValue(value, True, "TRA")
            ReportPropertyChanged("TRA")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ORG() As String
        Get
            Return _ORG
        End Get
        Set(value As String)
            ReportPropertyChanging("ORG")
            _ORG = StructuralObject.SetValidValue(value, True, "ORG")
            ReportPropertyChanged("ORG")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FEC() As Nullable(Of DateTime)
        Get
            Return _FEC
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FEC")
            _FEC = StructuralObject.SetValidValue(value, "FEC")
            ReportPropertyChanged("FEC")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property COM() As String
        Get
            Return _COM
        End Get
        Set(value As String)
            ReportPropertyChanging("COM")
            _COM = StructuralObject.SetValidValue(value, True, "COM")
            ReportPropertyChanged("COM")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NORDENP() As Nullable(Of Integer)
        Get
            Return _NORDENP
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NORDENP")
            _NORDENP = StructuralObject.SetValidValue(value, "NORDENP")
            ReportPropertyChanged("NORDENP")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property sel() As Nullable(Of Boolean)
        Get
            Return _sel
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("sel")
            _sel = StructuralObject.SetValidValue(value, "sel")
            ReportPropertyChanged("sel")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property env() As Nullable(Of Boolean)
        Get
            Return _env
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("env")
            _env = StructuralObject.SetValidValue(value, "env")
            ReportPropertyChanged("env")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property fecEnvio() As Nullable(Of DateTime)
        Get
            Return _fecEnvio
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("fecEnvio")
            _fecEnvio = StructuralObject.SetValidValue(value, "fecEnvio")
            ReportPropertyChanged("fecEnvio")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_T_LEstPla_T_CEstPla", "T_CEstPla")>
    Public Property T_CEstPla() As T_CEstPla
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_CEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_CEstPla", "T_CEstPla").Value
        End Get
        Set(value As T_CEstPla)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_CEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_CEstPla", "T_CEstPla").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property T_CEstPlaReference() As EntityReference(Of T_CEstPla)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_CEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_CEstPla", "T_CEstPla")
        End Get
        Set(value As EntityReference(Of T_CEstPla))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of T_CEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_CEstPla", "T_CEstPla", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_T_LEstPla_T_LEstPla", "T_LEstPla1")>
    Public Property T_LEstPla1() As T_LEstPla
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_LEstPla", "T_LEstPla1").Value
        End Get
        Set(value As T_LEstPla)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_LEstPla", "T_LEstPla1").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property T_LEstPla1Reference() As EntityReference(Of T_LEstPla)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_LEstPla", "T_LEstPla1")
        End Get
        Set(value As EntityReference(Of T_LEstPla))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_LEstPla", "T_LEstPla1", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_T_LEstPla_T_LEstPla", "T_LEstPla")>
    Public Property T_LEstPla2() As T_LEstPla
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_LEstPla", "T_LEstPla").Value
        End Get
        Set(value As T_LEstPla)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_LEstPla", "T_LEstPla").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property T_LEstPla2Reference() As EntityReference(Of T_LEstPla)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_LEstPla", "T_LEstPla")
        End Get
        Set(value As EntityReference(Of T_LEstPla))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of T_LEstPla)("PLANEAMIENTOModel.FK_T_LEstPla_T_LEstPla", "T_LEstPla", value)
            End If
        End Set
    End Property

End Class
