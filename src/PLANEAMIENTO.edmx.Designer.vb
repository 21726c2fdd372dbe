Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="tSEVCEU"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class tSEVCEU
    Inherits EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto tSEVCEU.
    '''</summary>
    '''<param name="id_tSEVCEU">Valor inicial de la propiedad id_tSEVCEU.</param>
    Public Shared Function CreatetSEVCEU(ByVal id_tSEVCEU As Integer) As tSEVCEU
        Dim o As New tSEVCEU()
        o.id_tSEVCEU = id_tSEVCEU
        Return o
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id_tSEVCEU() As Integer
        Get
            Return Me._id_tSEVCEU
        End Get
        Set
            If (Me._id_tSEVCEU <> value) Then
                Me.ReportPropertyChanging("id_tSEVCEU")
                Me._id_tSEVCEU = StructuralObject.SetValidValue(value, "id_tSEVCEU")
                Me.ReportPropertyChanged("id_tSEVCEU")
            End If
        End Set
    End Property
    Private _id_tSEVCEU As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PRORES() As String
        Get
            Return Me._PRORES
        End Get
        Set
            Me.ReportPropertyChanging("PRORES")
            Me._PRORES = StructuralObject.SetValidValue(value, true, "PRORES")
            Me.ReportPropertyChanged("PRORES")
        End Set
    End Property
    Private _PRORES As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property COD() As String
        Get
            Return Me._COD
        End Get
        Set
            Me.ReportPropertyChanging("COD")
            Me._COD = StructuralObject.SetValidValue(value, true, "COD")
            Me.ReportPropertyChanged("COD")
        End Set
    End Property
    Private _COD As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SEX() As String
        Get
            Return Me._SEX
        End Get
        Set
            Me.ReportPropertyChanging("SEX")
            Me._SEX = StructuralObject.SetValidValue(value, true, "SEX")
            Me.ReportPropertyChanged("SEX")
        End Set
    End Property
    Private _SEX As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NL1() As String
        Get
            Return Me._NL1
        End Get
        Set
            Me.ReportPropertyChanging("NL1")
            Me._NL1 = StructuralObject.SetValidValue(value, true, "NL1")
            Me.ReportPropertyChanged("NL1")
        End Set
    End Property
    Private _NL1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property APE() As String
        Get
            Return Me._APE
        End Get
        Set
            Me.ReportPropertyChanging("APE")
            Me._APE = StructuralObject.SetValidValue(value, true, "APE")
            Me.ReportPropertyChanged("APE")
        End Set
    End Property
    Private _APE As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NOM() As String
        Get
            Return Me._NOM
        End Get
        Set
            Me.ReportPropertyChanging("NOM")
            Me._NOM = StructuralObject.SetValidValue(value, true, "NOM")
            Me.ReportPropertyChanged("NOM")
        End Set
    End Property
    Private _NOM As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = StructuralObject.SetValidValue(value, true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property BAN() As String
        Get
            Return Me._BAN
        End Get
        Set
            Me.ReportPropertyChanging("BAN")
            Me._BAN = StructuralObject.SetValidValue(value, true, "BAN")
            Me.ReportPropertyChanged("BAN")
        End Set
    End Property
    Private _BAN As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CCC() As String
        Get
            Return Me._CCC
        End Get
        Set
            Me.ReportPropertyChanging("CCC")
            Me._CCC = StructuralObject.SetValidValue(value, true, "CCC")
            Me.ReportPropertyChanged("CCC")
        End Set
    End Property
    Private _CCC As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PRICOL() As String
        Get
            Return Me._PRICOL
        End Get
        Set
            Me.ReportPropertyChanging("PRICOL")
            Me._PRICOL = StructuralObject.SetValidValue(value, true, "PRICOL")
            Me.ReportPropertyChanged("PRICOL")
        End Set
    End Property
    Private _PRICOL As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FAD() As String
        Get
            Return Me._FAD
        End Get
        Set
            Me.ReportPropertyChanging("FAD")
            Me._FAD = StructuralObject.SetValidValue(value, true, "FAD")
            Me.ReportPropertyChanged("FAD")
        End Set
    End Property
    Private _FAD As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FBD() As String
        Get
            Return Me._FBD
        End Get
        Set
            Me.ReportPropertyChanging("FBD")
            Me._FBD = StructuralObject.SetValidValue(value, true, "FBD")
            Me.ReportPropertyChanged("FBD")
        End Set
    End Property
    Private _FBD As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FJU() As String
        Get
            Return Me._FJU
        End Get
        Set
            Me.ReportPropertyChanging("FJU")
            Me._FJU = StructuralObject.SetValidValue(value, true, "FJU")
            Me.ReportPropertyChanged("FJU")
        End Set
    End Property
    Private _FJU As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FNA() As String
        Get
            Return Me._FNA
        End Get
        Set
            Me.ReportPropertyChanging("FNA")
            Me._FNA = StructuralObject.SetValidValue(value, true, "FNA")
            Me.ReportPropertyChanged("FNA")
        End Set
    End Property
    Private _FNA As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property LUGNAC() As String
        Get
            Return Me._LUGNAC
        End Get
        Set
            Me.ReportPropertyChanging("LUGNAC")
            Me._LUGNAC = StructuralObject.SetValidValue(value, true, "LUGNAC")
            Me.ReportPropertyChanged("LUGNAC")
        End Set
    End Property
    Private _LUGNAC As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NAC() As String
        Get
            Return Me._NAC
        End Get
        Set
            Me.ReportPropertyChanging("NAC")
            Me._NAC = StructuralObject.SetValidValue(value, true, "NAC")
            Me.ReportPropertyChanged("NAC")
        End Set
    End Property
    Private _NAC As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property MAIL() As String
        Get
            Return Me._MAIL
        End Get
        Set
            Me.ReportPropertyChanging("MAIL")
            Me._MAIL = StructuralObject.SetValidValue(value, true, "MAIL")
            Me.ReportPropertyChanged("MAIL")
        End Set
    End Property
    Private _MAIL As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ETSA() As String
        Get
            Return Me._ETSA
        End Get
        Set
            Me.ReportPropertyChanging("ETSA")
            Me._ETSA = StructuralObject.SetValidValue(value, true, "ETSA")
            Me.ReportPropertyChanged("ETSA")
        End Set
    End Property
    Private _ETSA As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FTI() As String
        Get
            Return Me._FTI
        End Get
        Set
            Me.ReportPropertyChanging("FTI")
            Me._FTI = StructuralObject.SetValidValue(value, true, "FTI")
            Me.ReportPropertyChanged("FTI")
        End Set
    End Property
    Private _FTI As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ESPEC() As String
        Get
            Return Me._ESPEC
        End Get
        Set
            Me.ReportPropertyChanging("ESPEC")
            Me._ESPEC = StructuralObject.SetValidValue(value, true, "ESPEC")
            Me.ReportPropertyChanged("ESPEC")
        End Set
    End Property
    Private _ESPEC As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HABIL() As String
        Get
            Return Me._HABIL
        End Get
        Set
            Me.ReportPropertyChanging("HABIL")
            Me._HABIL = StructuralObject.SetValidValue(value, true, "HABIL")
            Me.ReportPropertyChanged("HABIL")
        End Set
    End Property
    Private _HABIL As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CORR() As String
        Get
            Return Me._CORR
        End Get
        Set
            Me.ReportPropertyChanging("CORR")
            Me._CORR = StructuralObject.SetValidValue(value, true, "CORR")
            Me.ReportPropertyChanged("CORR")
        End Set
    End Property
    Private _CORR As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PUBLICO() As String
        Get
            Return Me._PUBLICO
        End Get
        Set
            Me.ReportPropertyChanging("PUBLICO")
            Me._PUBLICO = StructuralObject.SetValidValue(value, true, "PUBLICO")
            Me.ReportPropertyChanged("PUBLICO")
        End Set
    End Property
    Private _PUBLICO As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CL1() As String
        Get
            Return Me._CL1
        End Get
        Set
            Me.ReportPropertyChanging("CL1")
            Me._CL1 = StructuralObject.SetValidValue(value, true, "CL1")
            Me.ReportPropertyChanged("CL1")
        End Set
    End Property
    Private _CL1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DIR1() As String
        Get
            Return Me._DIR1
        End Get
        Set
            Me.ReportPropertyChanging("DIR1")
            Me._DIR1 = StructuralObject.SetValidValue(value, true, "DIR1")
            Me.ReportPropertyChanged("DIR1")
        End Set
    End Property
    Private _DIR1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CPO1() As String
        Get
            Return Me._CPO1
        End Get
        Set
            Me.ReportPropertyChanging("CPO1")
            Me._CPO1 = StructuralObject.SetValidValue(value, true, "CPO1")
            Me.ReportPropertyChanged("CPO1")
        End Set
    End Property
    Private _CPO1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TEL1() As String
        Get
            Return Me._TEL1
        End Get
        Set
            Me.ReportPropertyChanging("TEL1")
            Me._TEL1 = StructuralObject.SetValidValue(value, true, "TEL1")
            Me.ReportPropertyChanged("TEL1")
        End Set
    End Property
    Private _TEL1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FAX1() As String
        Get
            Return Me._FAX1
        End Get
        Set
            Me.ReportPropertyChanging("FAX1")
            Me._FAX1 = StructuralObject.SetValidValue(value, true, "FAX1")
            Me.ReportPropertyChanged("FAX1")
        End Set
    End Property
    Private _FAX1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property POB1() As String
        Get
            Return Me._POB1
        End Get
        Set
            Me.ReportPropertyChanging("POB1")
            Me._POB1 = StructuralObject.SetValidValue(value, true, "POB1")
            Me.ReportPropertyChanged("POB1")
        End Set
    End Property
    Private _POB1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PRO1() As String
        Get
            Return Me._PRO1
        End Get
        Set
            Me.ReportPropertyChanging("PRO1")
            Me._PRO1 = StructuralObject.SetValidValue(value, true, "PRO1")
            Me.ReportPropertyChanged("PRO1")
        End Set
    End Property
    Private _PRO1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CL2() As String
        Get
            Return Me._CL2
        End Get
        Set
            Me.ReportPropertyChanging("CL2")
            Me._CL2 = StructuralObject.SetValidValue(value, true, "CL2")
            Me.ReportPropertyChanged("CL2")
        End Set
    End Property
    Private _CL2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DIR2() As String
        Get
            Return Me._DIR2
        End Get
        Set
            Me.ReportPropertyChanging("DIR2")
            Me._DIR2 = StructuralObject.SetValidValue(value, true, "DIR2")
            Me.ReportPropertyChanged("DIR2")
        End Set
    End Property
    Private _DIR2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CPO2() As String
        Get
            Return Me._CPO2
        End Get
        Set
            Me.ReportPropertyChanging("CPO2")
            Me._CPO2 = StructuralObject.SetValidValue(value, true, "CPO2")
            Me.ReportPropertyChanged("CPO2")
        End Set
    End Property
    Private _CPO2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TEL2() As String
        Get
            Return Me._TEL2
        End Get
        Set
            Me.ReportPropertyChanging("TEL2")
            Me._TEL2 = StructuralObject.SetValidValue(value, true, "TEL2")
            Me.ReportPropertyChanged("TEL2")
        End Set
    End Property
    Private _TEL2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FAX2() As String
        Get
            Return Me._FAX2
        End Get
        Set
            Me.ReportPropertyChanging("FAX2")
            Me._FAX2 = StructuralObject.SetValidValue(value, true, "FAX2")
            Me.ReportPropertyChanged("FAX2")
        End Set
    End Property
    Private _FAX2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property POB2() As String
        Get
            Return Me._POB2
        End Get
        Set
            Me.ReportPropertyChanging("POB2")
            Me._POB2 = StructuralObject.SetValidValue(value, true, "POB2")
            Me.ReportPropertyChanged("POB2")
        End Set
    End Property
    Private _POB2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PRO2() As String
        Get
            Return Me._PRO2
        End Get
        Set
            Me.ReportPropertyChanging("PRO2")
            Me._PRO2 = StructuralObject.SetValidValue(value, true, "PRO2")
            Me.ReportPropertyChanged("PRO2")
        End Set
    End Property
    Private _PRO2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TIPDOM() As String
        Get
            Return Me._TIPDOM
        End Get
        Set
            Me.ReportPropertyChanging("TIPDOM")
            Me._TIPDOM = StructuralObject.SetValidValue(value, true, "TIPDOM")
            Me.ReportPropertyChanged("TIPDOM")
        End Set
    End Property
    Private _TIPDOM As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property MOVIL() As String
        Get
            Return Me._MOVIL
        End Get
        Set
            Me.ReportPropertyChanging("MOVIL")
            Me._MOVIL = StructuralObject.SetValidValue(value, true, "MOVIL")
            Me.ReportPropertyChanged("MOVIL")
        End Set
    End Property
    Private _MOVIL As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NOSE1() As String
        Get
            Return Me._NOSE1
        End Get
        Set
            Me.ReportPropertyChanging("NOSE1")
            Me._NOSE1 = StructuralObject.SetValidValue(value, true, "NOSE1")
            Me.ReportPropertyChanged("NOSE1")
        End Set
    End Property
    Private _NOSE1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NOSE2() As String
        Get
            Return Me._NOSE2
        End Get
        Set
            Me.ReportPropertyChanging("NOSE2")
            Me._NOSE2 = StructuralObject.SetValidValue(value, true, "NOSE2")
            Me.ReportPropertyChanged("NOSE2")
        End Set
    End Property
    Private _NOSE2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SIT() As String
        Get
            Return Me._SIT
        End Get
        Set
            Me.ReportPropertyChanging("SIT")
            Me._SIT = StructuralObject.SetValidValue(value, true, "SIT")
            Me.ReportPropertyChanged("SIT")
        End Set
    End Property
    Private _SIT As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property MOSTRA() As String
        Get
            Return Me._MOSTRA
        End Get
        Set
            Me.ReportPropertyChanging("MOSTRA")
            Me._MOSTRA = StructuralObject.SetValidValue(value, true, "MOSTRA")
            Me.ReportPropertyChanged("MOSTRA")
        End Set
    End Property
    Private _MOSTRA As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property INHTER() As String
        Get
            Return Me._INHTER
        End Get
        Set
            Me.ReportPropertyChanging("INHTER")
            Me._INHTER = StructuralObject.SetValidValue(value, true, "INHTER")
            Me.ReportPropertyChanged("INHTER")
        End Set
    End Property
    Private _INHTER As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SRC() As String
        Get
            Return Me._SRC
        End Get
        Set
            Me.ReportPropertyChanging("SRC")
            Me._SRC = StructuralObject.SetValidValue(value, true, "SRC")
            Me.ReportPropertyChanged("SRC")
        End Set
    End Property
    Private _SRC As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property OTROTI() As String
        Get
            Return Me._OTROTI
        End Get
        Set
            Me.ReportPropertyChanging("OTROTI")
            Me._OTROTI = StructuralObject.SetValidValue(value, true, "OTROTI")
            Me.ReportPropertyChanged("OTROTI")
        End Set
    End Property
    Private _OTROTI As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property WEB() As String
        Get
            Return Me._WEB
        End Get
        Set
            Me.ReportPropertyChanging("WEB")
            Me._WEB = StructuralObject.SetValidValue(value, true, "WEB")
            Me.ReportPropertyChanged("WEB")
        End Set
    End Property
    Private _WEB As String
    
End Class

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TTexRef"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class TTexRef
    Inherits EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto TTexRef.
    '''</summary>
    '''<param name="id_TTexRef">Valor inicial de la propiedad id_TTexRef.</param>
    Public Shared Function CreateTTexRef(ByVal id_TTexRef As Integer) As TTexRef
        Dim o As New TTexRef()
        o.id_TTexRef = id_TTexRef
        Return o
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id_TTexRef() As Integer
        Get
            Return Me._id_TTexRef
        End Get
        Set
            If (Me._id_TTexRef <> value) Then
                Me.ReportPropertyChanging("id_TTexRef")
                Me._id_TTexRef = StructuralObject.SetValidValue(value, "id_TTexRef")
                Me.ReportPropertyChanged("id_TTexRef")
            End If
        End Set
    End Property
    Private _id_TTexRef As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IdTexRef() As Global.System.Nullable(Of Integer)
        Get
            Return Me._IdTexRef
        End Get
        Set
            Me.ReportPropertyChanging("IdTexRef")
            Me._IdTexRef = StructuralObject.SetValidValue(value, "IdTexRef")
            Me.ReportPropertyChanged("IdTexRef")
        End Set
    End Property
    Private _IdTexRef As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TexRef() As String
        Get
            Return Me._TexRef
        End Get
        Set
            Me.ReportPropertyChanging("TexRef")
            Me._TexRef = StructuralObject.SetValidValue(value, true, "TexRef")
            Me.ReportPropertyChanged("TexRef")
        End Set
    End Property
    Private _TexRef As String
    
End Class

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TTipoAdapSegunLoua"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class TTipoAdapSegunLoua
    Inherits EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto TTipoAdapSegunLoua.
    '''</summary>
    '''<param name="id_TTipoAdapSegunLoua">Valor inicial de la propiedad id_TTipoAdapSegunLoua.</param>
    Public Shared Function CreateTTipoAdapSegunLoua(ByVal id_TTipoAdapSegunLoua As Integer) As TTipoAdapSegunLoua
        Dim o As New TTipoAdapSegunLoua()
        o.id_TTipoAdapSegunLoua = id_TTipoAdapSegunLoua
        Return o
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property id_TTipoAdapSegunLoua() As Integer
        Get
            Return Me._id_TTipoAdapSegunLoua
        End Get
        Set
            If (Me._id_TTipoAdapSegunLoua <> value) Then
                Me.ReportPropertyChanging("id_TTipoAdapSegunLoua")
                Me._id_TTipoAdapSegunLoua = StructuralObject.SetValidValue(value, "id_TTipoAdapSegunLoua")
                Me.ReportPropertyChanged("id_TTipoAdapSegunLoua")
            End If
        End Set
    End Property
    Private _id_TTipoAdapSegunLoua As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IdTipoAdap() As Global.System.Nullable(Of Integer)
        Get
            Return Me._IdTipoAdap
        End Get
        Set
            Me.ReportPropertyChanging("IdTipoAdap")
            Me._IdTipoAdap = StructuralObject.SetValidValue(value, "IdTipoAdap")
            Me.ReportPropertyChanged("IdTipoAdap")
        End Set
    End Property
    Private _IdTipoAdap As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoAdapSegunLoua() As String
        Get
            Return Me._TipoAdapSegunLoua
        End Get
        Set
            Me.ReportPropertyChanging("TipoAdapSegunLoua")
            Me._TipoAdapSegunLoua = StructuralObject.SetValidValue(value, true, "TipoAdapSegunLoua")
            Me.ReportPropertyChanged("TipoAdapSegunLoua")
        End Set
    End Property
    Private _TipoAdapSegunLoua As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Orden() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Orden
        End Get
        Set
            Me.ReportPropertyChanging("Orden")
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Global.System.Nullable(Of Integer)
    
End Class
