' Defines the Entity Framework entity mapped to Tcpostal in PLANEAMIENTOModel: an integer key and
' seven nullable strings, including the pairs IniImp/FinImp and IniPar/FinPar. Every setter
' reports its write to the EntityObject change tracking before and after the write. Each setter
' also passes the value through StructuralObject.SetValidValue, which here checks only for null.
' CreateTcpostal sets the key and leaves every string as Nothing.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="Tcpostal")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class Tcpostal
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new Tcpostal object.
    '''</summary>
    '''<param name="id_Tcpostal">Initial value of id_Tcpostal.</param>
    Public Shared Function CreateTcpostal(id_Tcpostal As Integer) As Tcpostal
        Dim _Tcpostal As Tcpostal = New Tcpostal()
        ' The key is set through the property, so CreateTcpostal(8) fires both notifications while
        ' moving the key from 0 to 8.
        _Tcpostal.id_Tcpostal = id_Tcpostal
        Return _Tcpostal
    End Function

    #End Region
    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_Tcpostal As Integer
        Get
            Return Me._id_Tcpostal
        End Get
        Set
            ' An equal key returns early, so writing the same key again raises no notifications
            ' and can't upset a tracked entity.
            If Me._id_Tcpostal <> value Then
                Me.ReportPropertyChanging("id_Tcpostal")
                Me._id_Tcpostal = StructuralObject.SetValidValue(value, "id_Tcpostal")
                Me.ReportPropertyChanged("id_Tcpostal")
            End If
        End Set
    End Property
    Private _id_Tcpostal As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Cod As String
        Get
            Return Me._Cod
        End Get
        Set
            Me.ReportPropertyChanging("Cod")
            ' True lets Cod be Nothing. Because Cod is a string, any value is stored as text with
            ' no numeric or length check here.
            Me._Cod = StructuralObject.SetValidValue(value, True, "Cod")
            Me.ReportPropertyChanged("Cod")
        End Set
    End Property
    Private _Cod As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Den As String
        Get
            Return Me._Den
        End Get
        Set
            Me.ReportPropertyChanging("Den")
            Me._Den = StructuralObject.SetValidValue(value, True, "Den")
            Me.ReportPropertyChanged("Den")
        End Set
    End Property
    Private _Den As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IniImp As String
        Get
            Return Me._IniImp
        End Get
        Set
            ' IniImp and FinImp are strings, so ordering them compares text, not numbers: "9"
            ' sorts after "10". No setter checks that a start value comes before its end value.
            Me.ReportPropertyChanging("IniImp")
            Me._IniImp = StructuralObject.SetValidValue(value, True, "IniImp")
            Me.ReportPropertyChanged("IniImp")
        End Set
    End Property
    Private _IniImp As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FinImp As String
        Get
            Return Me._FinImp
        End Get
        Set
            Me.ReportPropertyChanging("FinImp")
            Me._FinImp = StructuralObject.SetValidValue(value, True, "FinImp")
            Me.ReportPropertyChanged("FinImp")
        End Set
    End Property
    Private _FinImp As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IniPar As String
        Get
            Return Me._IniPar
        End Get
        Set
            ' The same applies to IniPar and FinPar: each is stored independently of its partner,
            ' with no range check between them.
            Me.ReportPropertyChanging("IniPar")
            Me._IniPar = StructuralObject.SetValidValue(value, True, "IniPar")
            Me.ReportPropertyChanged("IniPar")
        End Set
    End Property
    Private _IniPar As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FinPar As String
        Get
            Return Me._FinPar
        End Get
        Set
            Me.ReportPropertyChanging("FinPar")
            Me._FinPar = StructuralObject.SetValidValue(value, True, "FinPar")
            Me.ReportPropertyChanged("FinPar")
        End Set
    End Property
    Private _FinPar As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Cpo As String
        Get
            Return Me._Cpo
        End Get
        Set
            Me.ReportPropertyChanging("Cpo")
            ' Cpo is reported on every assignment, like the other string setters, because this
            ' setter has no equality check.
            Me._Cpo = StructuralObject.SetValidValue(value, True, "Cpo")
            Me.ReportPropertyChanged("Cpo")
        End Set
    End Property
    Private _Cpo As String

    #End Region

End Class
