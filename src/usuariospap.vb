Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="usuariospap")>
<DataContract(IsReference:=True)>
Public Class usuariospap
    Inherits EntityObject

    ''' <summary>
    ''' Key field; 0 until assigned.
    ''' </summary>
    Private _idUsuario As Integer
    Private _Usuario As String
    Private _Nombre As String
    Private _SHA1Passwd As String
    Private _FechaBaja As Nullable(Of DateTime)
    Private _Restricciones As String
    Private _Email As String
    Private _DNI As String
    Private _SessionID As Nullable(Of Double)
    Private _Organismo As String
    Private _Cargo As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets the key and the required Usuario; every other column stays Nothing.
    ''' </summary>
    Public Shared Function Createusuariospap(idUsuario As Integer, usuario As String) As usuariospap
        Dim o As New usuariospap()
        o.idUsuario = idUsuario
        o.Usuario = usuario
        Return o
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idUsuario() As Integer
        Get
            Return _idUsuario
        End Get
        Set(value As Integer)
            If Not (_idUsuario = value) Then
                ReportPropertyChanging("idUsuario")
                _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
                ReportPropertyChanged("idUsuario")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsNullable:=False; the setter below enforces it with SetValidValue(…, False, …).
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Usuario() As String
        Get
            Return _Usuario
        End Get
        Set(value As String)
            ReportPropertyChanging("Usuario")
            ' Assigning Nothing here fails validation before the field changes, though
            ' ReportPropertyChanging has already been raised.
            _Usuario = StructuralObject.SetValidValue(value, False, "Usuario")
            ReportPropertyChanged("Usuario")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SHA1Passwd() As String
        Get
            Return _SHA1Passwd
        End Get
        Set(value As String)
            ReportPropertyChanging("SHA1Passwd")
            ' Stores the given string unchanged; no hashing happens in this setter.
            ' ObtieneSHA1Passwd is the method that builds a salted hash from a plain password.
            _SHA1Passwd = StructuralObject.SetValidValue(value, True, "SHA1Passwd")
            ReportPropertyChanged("SHA1Passwd")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            ' A value-less FechaBaja is stored as Nothing; nullable value-type overloads of
            ' SetValidValue take no nullability flag.
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Restricciones() As String
        Get
            Return _Restricciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Restricciones")
            _Restricciones = StructuralObject.SetValidValue(value, True, "Restricciones")
            ReportPropertyChanged("Restricciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(value As String)
            ReportPropertyChanging("Email")
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DNI() As String
        Get
            Return _DNI
        End Get
        Set(value As String)
            ReportPropertyChanging("DNI")
            _DNI = StructuralObject.SetValidValue(value, True, "DNI")
            ReportPropertyChanged("DNI")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SessionID() As Nullable(Of Double)
        Get
            Return _SessionID
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SessionID")
            ' SessionID is a nullable Double, not a string, so it is validated with the value-type
            ' overload.
            _SessionID = StructuralObject.SetValidValue(value, "SessionID")
            ReportPropertyChanged("SessionID")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Organismo() As String
        Get
            Return _Organismo
        End Get
        Set(value As String)
            ReportPropertyChanging("Organismo")
            _Organismo = StructuralObject.SetValidValue(value, True, "Organismo")
            ReportPropertyChanged("Organismo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Cargo() As String
        Get
            Return _Cargo
        End Get
        Set(value As String)
            ReportPropertyChanging("Cargo")
            _Cargo = StructuralObject.SetValidValue(value, True, "Cargo")
            ReportPropertyChanged("Cargo")
        End Set
    End Property

    ''' <summary>
    ''' Excluded from XML and SOAP serialization by XmlIgnore/SoapIgnore, but DataMember still
    ''' includes it in DataContract serialization.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("PLANEAMIENTOModel", "FK_idUsuarioPAP_usuariospap", "tokenspap")>
    Public Property tokenspap() As EntityCollection(Of Global.bdPlaneamiento.tokenspap)
        Get
            ' Fetches the related tokenspap collection from the RelationshipManager by
            ' relationship name and target role. The same two strings must match those used in the
            ' setter and in the model's FK_idUsuarioPAP_usuariospap association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Global.bdPlaneamiento.tokenspap)("PLANEAMIENTOModel.FK_idUsuarioPAP_usuariospap", "tokenspap")
        End Get
        Set(value As EntityCollection(Of Global.bdPlaneamiento.tokenspap))
            ' Nothing is ignored, so the existing related collection stays in place; only a
            ' non-null collection is handed to InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Global.bdPlaneamiento.tokenspap)("PLANEAMIENTOModel.FK_idUsuarioPAP_usuariospap", "tokenspap", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Prepends a fixed prefix to the password and returns the result of tsl5.crypt.SHA1 on it. It
    ''' reads no instance state, so the result depends only on Contraseña.
    ''' </summary>
    Function ObtieneSHA1Passwd(Contraseña As String) As String
        ' Changing this prefix changes the input of every call, so values produced with the old
        ' prefix would no longer equal newly computed ones.
        Dim Seudosal = "Jalberen.PAP.2020-"
        ' In VB, String + Nothing yields the other operand, so a Nothing password gives the same
        ' input as an empty one.
        Return tsl5.crypt.SHA1(Seudosal + Contraseña)
    End Function


End Class
