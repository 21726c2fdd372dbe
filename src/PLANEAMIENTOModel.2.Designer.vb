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

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="T_CViasPecuarias")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class T_CViasPecuarias
    Inherits EntityObject

    Private _COD As String
    Private _TIT As String
    Private _MUN As String
    Private _EST As String
    Private _NOT As String
    Private _VerEnWeb As Nullable(Of Boolean)
    Private _EXPEDIENTE As String

    Public Shared Function CreateT_CViasPecuarias(cOD As String) As T_CViasPecuarias
        Dim entidad As T_CViasPecuarias = New T_CViasPecuarias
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EXPEDIENTE() As String
        Get
            Return _EXPEDIENTE
        End Get
        Set(value As String)
            ReportPropertyChanging("EXPEDIENTE")
            _EXPEDIENTE = StructuralObject.SetValidValue(value, True, "EXPEDIENTE")
            ReportPropertyChanged("EXPEDIENTE")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("PLANEAMIENTOModel", "FK_T_LViasPecuarias_T_CViasPecuarias", "T_LViasPecuarias")>
    Public Property T_LViasPecuarias() As EntityCollection(Of T_LViasPecuarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of T_LViasPecuarias)("PLANEAMIENTOModel.FK_T_LViasPecuarias_T_CViasPecuarias", "T_LViasPecuarias")
        End Get
        Set(value As EntityCollection(Of T_LViasPecuarias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of T_LViasPecuarias)("PLANEAMIENTOModel.FK_T_LViasPecuarias_T_CViasPecuarias", "T_LViasPecuarias", value)
            End If
        End Set
    End Property

End Class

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
