' Maps four entity types of the PLANEAMIENTOModel conceptual model onto Entity Framework's
' ObjectContext-style EntityObject classes. Each type has one non-nullable integer key and several
' nullable scalar columns. Every setter wraps the field write between ReportPropertyChanging and
' ReportPropertyChanged, so the change tracker and any property-change listeners see each write;
' that order around the assignment must be kept. Each Shared Create function builds a detached
' instance with only the key set, leaving every other column at Nothing until assigned. The
' DataContract and DataMember attributes let instances be serialized with object references
' preserved.
Option Strict On
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses

<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TEst")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Partial Class TEst
    Inherits EntityObject
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' This is the only property of TEst marked as key and non-nullable, so it always holds an
    ''' Integer, starting at 0 on a new instance.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property id_TEst() As Integer
        Get
            Return _id_TEst
        End Get
        Set
            ' Unlike the other setters, this one skips notification when the value is unchanged.
            ' On an entity tracked as Unchanged or Modified, Entity Framework rejects a key change
            ' at ReportPropertyChanging, so reassigning the same key stays harmless while a
            ' different key throws.
            If (_id_TEst <> value) Then
                ReportPropertyChanging("id_TEst")
                ' For a plain Integer, this SetValidValue overload has nothing to check and
                ' returns the value as given.
                _id_TEst = StructuralObject.SetValidValue(value, "id_TEst")
                ReportPropertyChanged("id_TEst")
            End If
        End Set
    End Property
    Private _id_TEst As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property IdEst() As Nullable(Of Integer)
        Get
            Return _IdEst
        End Get
        Set
            ' There is no equality guard here, so assigning the value the property already holds
            ' still raises both notifications, and on a tracked entity the column is marked
            ' modified.
            ReportPropertyChanging("IdEst")
            _IdEst = StructuralObject.SetValidValue(value, "IdEst")
            ReportPropertyChanged("IdEst")
        End Set
    End Property
    Private _IdEst As Nullable(Of Integer)
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Est() As String
        Get
            Return _Est
        End Get
        Set
            ReportPropertyChanging("Est")
            ' The True argument declares the string nullable, so Nothing is stored as-is instead
            ' of raising the exception the required-column form would throw.
            _Est = StructuralObject.SetValidValue(value, True, "Est")
            ReportPropertyChanged("Est")
        End Set
    End Property
    Private _Est As String

    #End Region

    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new TEst object.
    '''</summary>
    '''<param name="id_TEst">Initial value of the id_TEst property.</param>
    Public Shared Function CreateTEst(id_TEst As Integer) As TEst
        ' A new instance starts detached, so the key write below cannot hit the tracked-key error.
        ' For example, CreateTEst(5) moves the key from 0 to 5 and fires both notifications, while
        ' CreateTEst(0) matches the default, so the guard skips them and the key simply stays 0.
        Dim newEntity As New TEst()
        newEntity.id_TEst = id_TEst
        Return newEntity
    End Function

    #End Region

End Class

<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TEstadisticasSu")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Partial Class TEstadisticasSu
    Inherits EntityObject
    
    #Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property id_TEstadisticasSu() As Integer
        Get
            Return _id_TEstadisticasSu
        End Get
        Set
            ' Same key rule as TEst: a same-value write never reaches the tracker, while a new
            ' value on a tracked entity is refused.
            If (_id_TEstadisticasSu <> value) Then
                ReportPropertyChanging("id_TEstadisticasSu")
                _id_TEstadisticasSu = StructuralObject.SetValidValue(value, "id_TEstadisticasSu")
                ReportPropertyChanged("id_TEstadisticasSu")
            End If
        End Set
    End Property
    Private _id_TEstadisticasSu As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Fec() As Nullable(Of Date)
        Get
            Return _Fec
        End Get
        Set
            ReportPropertyChanging("Fec")
            ' The Nullable(Of Date) overload returns the value as given, so Nothing leaves the
            ' date column empty.
            _Fec = StructuralObject.SetValidValue(value, "Fec")
            ReportPropertyChanged("Fec")
        End Set
    End Property
    Private _Fec As Nullable(Of Date)
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property COD() As String
        Get
            Return _COD
        End Get
        Set
            ReportPropertyChanging("COD")
            ' Each string column of this type passes True, so COD, Tipo, SubTipo, NumMun, NomMun
            ' and RawUrl all accept Nothing, which remains distinct from an empty string.
            _COD = StructuralObject.SetValidValue(value, True, "COD")
            ReportPropertyChanged("COD")
        End Set
    End Property
    Private _COD As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property SubTipo() As String
        Get
            Return _SubTipo
        End Get
        Set
            ReportPropertyChanging("SubTipo")
            _SubTipo = StructuralObject.SetValidValue(value, True, "SubTipo")
            ReportPropertyChanged("SubTipo")
        End Set
    End Property
    Private _SubTipo As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set
            ReportPropertyChanging("NumMun")
            _NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property
    Private _NumMun As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NomMun() As String
        Get
            Return _NomMun
        End Get
        Set
            ReportPropertyChanging("NomMun")
            _NomMun = StructuralObject.SetValidValue(value, True, "NomMun")
            ReportPropertyChanged("NomMun")
        End Set
    End Property
    Private _NomMun As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property RawUrl() As String
        Get
            Return _RawUrl
        End Get
        Set
            ReportPropertyChanging("RawUrl")
            ' The setter stores the text unchanged and does no format check on it.
            _RawUrl = StructuralObject.SetValidValue(value, True, "RawUrl")
            ReportPropertyChanged("RawUrl")
        End Set
    End Property
    Private _RawUrl As String

    #End Region

    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new TEstadisticasSu object.
    '''</summary>
    '''<param name="id_TEstadisticasSu">Initial value of the id_TEstadisticasSu property.</param>
    Public Shared Function CreateTEstadisticasSu(id_TEstadisticasSu As Integer) As TEstadisticasSu
        ' Only the key is set here, so Fec and every string column stay Nothing until a caller
        ' assigns them.
        Dim newEntity As New TEstadisticasSu()
        newEntity.id_TEstadisticasSu = id_TEstadisticasSu
        Return newEntity
    End Function

    #End Region

End Class

<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TEstadisticasSuBytes")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Partial Class TEstadisticasSuBytes
    Inherits EntityObject
    
    #Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property id_TEstadisticasSuBytes() As Integer
        Get
            Return _id_TEstadisticasSuBytes
        End Get
        Set
            ' The equality guard matters most for a tracked row, where changing the key throws but
            ' rewriting the same key does nothing.
            If (_id_TEstadisticasSuBytes <> value) Then
                ReportPropertyChanging("id_TEstadisticasSuBytes")
                _id_TEstadisticasSuBytes = StructuralObject.SetValidValue(value, "id_TEstadisticasSuBytes")
                ReportPropertyChanged("id_TEstadisticasSuBytes")
            End If
        End Set
    End Property
    Private _id_TEstadisticasSuBytes As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Fec() As Nullable(Of Date)
        Get
            Return _Fec
        End Get
        Set
            ReportPropertyChanging("Fec")
            ' As with TEstadisticasSu.Fec, Nothing is accepted and stored without conversion.
            _Fec = StructuralObject.SetValidValue(value, "Fec")
            ReportPropertyChanged("Fec")
        End Set
    End Property
    Private _Fec As Nullable(Of Date)
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property COD() As String
        Get
            Return _COD
        End Get
        Set
            ReportPropertyChanging("COD")
            ' Like the other string columns of this type, COD passes True and so takes Nothing.
            _COD = StructuralObject.SetValidValue(value, True, "COD")
            ReportPropertyChanged("COD")
        End Set
    End Property
    Private _COD As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property SubTipo() As String
        Get
            Return _SubTipo
        End Get
        Set
            ReportPropertyChanging("SubTipo")
            _SubTipo = StructuralObject.SetValidValue(value, True, "SubTipo")
            ReportPropertyChanged("SubTipo")
        End Set
    End Property
    Private _SubTipo As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set
            ReportPropertyChanging("NumMun")
            _NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property
    Private _NumMun As String
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property bytes() As Nullable(Of Integer)
        Get
            Return _bytes
        End Get
        Set
            ReportPropertyChanging("bytes")
            ' Because bytes is Nullable(Of Integer), Nothing (no value) stays separate from 0, and
            ' even an unchanged count still marks the column modified.
            _bytes = StructuralObject.SetValidValue(value, "bytes")
            ReportPropertyChanged("bytes")
        End Set
    End Property
    Private _bytes As Nullable(Of Integer)
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NomFich() As String
        Get
            Return _NomFich
        End Get
        Set
            ReportPropertyChanging("NomFich")
            ' NomFich follows the same nullable string rule, and a write always notifies even when
            ' the text is unchanged.
            _NomFich = StructuralObject.SetValidValue(value, True, "NomFich")
            ReportPropertyChanged("NomFich")
        End Set
    End Property
    Private _NomFich As String

    #End Region

    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new TEstadisticasSuBytes object.
    '''</summary>
    '''<param name="id_TEstadisticasSuBytes">Initial value of the id_TEstadisticasSuBytes property.</param>
    Public Shared Function CreateTEstadisticasSuBytes(id_TEstadisticasSuBytes As Integer) As TEstadisticasSuBytes
        ' The new row starts with only its key set; Fec, bytes and the string columns remain
        ' Nothing.
        Dim newEntity As New TEstadisticasSuBytes()
        newEntity.id_TEstadisticasSuBytes = id_TEstadisticasSuBytes
        Return newEntity
    End Function

    #End Region

End Class

<EdmEntityType(NamespaceName:="PLANEAMIENTOModel", Name:="TEstado")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Partial Class TEstado
    Inherits EntityObject
    
    #Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property id_TEstado() As Integer
        Get
            Return _id_TEstado
        End Get
        Set
            ' The key guard works the same way as in the other classes: nothing is reported unless
            ' the value actually changes.
            If (_id_TEstado <> value) Then
                ReportPropertyChanging("id_TEstado")
                _id_TEstado = StructuralObject.SetValidValue(value, "id_TEstado")
                ReportPropertyChanged("id_TEstado")
            End If
        End Set
    End Property
    Private _id_TEstado As Integer
    
    ''' <summary>
    ''' This nullable Id is an ordinary column, separate from the key id_TEstado. Only id_TEstado
    ''' carries EntityKeyProperty:=True, so identity and key lookups use that one and never this
    ''' value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Id() As Nullable(Of Integer)
        Get
            Return _Id
        End Get
        Set
            ReportPropertyChanging("Id")
            ' Assigning Nothing clears the column and still raises both notifications.
            _Id = StructuralObject.SetValidValue(value, "Id")
            ReportPropertyChanged("Id")
        End Set
    End Property
    Private _Id As Nullable(Of Integer)
    
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set
            ReportPropertyChanging("Estado")
            ' True makes Estado nullable, so clearing it with Nothing is allowed.
            _Estado = StructuralObject.SetValidValue(value, True, "Estado")
            ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As String

    #End Region

    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new TEstado object.
    '''</summary>
    '''<param name="id_TEstado">Initial value of the id_TEstado property.</param>
    Public Shared Function CreateTEstado(id_TEstado As Integer) As TEstado
        ' For example, CreateTEstado(3) sets only id_TEstado to 3, leaving both Id and Estado as
        ' Nothing.
        Dim newEntity As New TEstado()
        newEntity.id_TEstado = id_TEstado
        Return newEntity
    End Function

    #End Region

End Class
