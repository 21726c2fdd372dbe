' Represents one result row with a database name, a diagram name, a numeric id, owner text and an
' owner id, as an Entity Framework complex type. Name, ID and OwnerID are non-nullable in the
' model, and the factory takes exactly those three, while Database and Owner may remain Nothing.
' Each setter runs a Changing hook, ReportPropertyChanging, SetValidValue, ReportPropertyChanged
' and a Changed hook, in that order. On a ComplexObject the reports are forwarded to whichever
' entity contains the instance.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<EdmComplexTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="sp_helpdiagrams_Result")> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class sp_helpdiagrams_Result
    Inherits ComplexObject

    ''' <summary>
    ''' Sets the three required members through their setters, in the order Name, ID, OwnerID.
    ''' Passing Nothing for name makes the Name setter throw ConstraintException, so no instance is
    ''' returned. For example, Createsp_helpdiagrams_Result("plan", 3, 1) yields Name "plan", ID 3
    ''' and OwnerID 1, with Database and Owner left as Nothing.
    ''' </summary>
    Public Shared Function Createsp_helpdiagrams_Result(ByVal name As String, ByVal id As Integer, ByVal ownerID As Integer) As sp_helpdiagrams_Result
        Dim resultado As New sp_helpdiagrams_Result()
        resultado.Name = name
        resultado.ID = id
        resultado.OwnerID = ownerID
        Return resultado
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Database() As String
        Get
            Return Me._Database
        End Get
        Set(ByVal value As String)
            Me.OnDatabaseChanging(value)
            Me.ReportPropertyChanging("Database")
            ' True lets Database stay Nothing, which is its value on any instance built by the
            ' factory.
            Me._Database = StructuralObject.SetValidValue(value, True, "Database")
            Me.ReportPropertyChanged("Database")
            Me.OnDatabaseChanged()
        End Set
    End Property
    Private _Database As String
    Partial Private Sub OnDatabaseChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDatabaseChanged()
    End Sub

    ''' <summary>
    ''' IsNullable False on a String is enforced at run time only by the False flag passed to
    ''' SetValidValue below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me.OnNameChanging(value)
            Me.ReportPropertyChanging("Name")
            ' False makes SetValidValue throw ConstraintException for Nothing. The throw comes
            ' after the Changing hook and ReportPropertyChanging have run but before the field is
            ' assigned, so the old name stays and ReportPropertyChanged is never reached.
            Me._Name = StructuralObject.SetValidValue(value, False, "Name")
            Me.ReportPropertyChanged("Name")
            Me.OnNameChanged()
        End Set
    End Property
    Private _Name As String
    Partial Private Sub OnNameChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNameChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' There is no equality guard here, unlike the entity key in XXZ, so reassigning the
            ' same ID still raises both reports.
            Me.OnIDChanging(value)
            Me.ReportPropertyChanging("ID")
            ' The Integer overload returns the value unchanged. Because the type cannot be
            ' Nothing, ID reads 0 until assigned.
            Me._ID = StructuralObject.SetValidValue(value, "ID")
            Me.ReportPropertyChanged("ID")
            Me.OnIDChanged()
        End Set
    End Property
    Private _ID As Integer
    Partial Private Sub OnIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub

    ''' <summary>
    ''' Owner is optional text stored next to the required OwnerID. Nothing keeps the two
    ''' consistent, so either can change without the other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Owner() As String
        Get
            Return Me._Owner
        End Get
        Set(ByVal value As String)
            Me.OnOwnerChanging(value)
            Me.ReportPropertyChanging("Owner")
            Me._Owner = StructuralObject.SetValidValue(value, True, "Owner")
            Me.ReportPropertyChanged("Owner")
            Me.OnOwnerChanged()
        End Set
    End Property
    Private _Owner As String
    Partial Private Sub OnOwnerChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnOwnerChanged()
    End Sub

    ''' <summary>
    ''' OwnerID is non-nullable, like ID, and the factory always sets it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property OwnerID() As Integer
        Get
            Return Me._OwnerID
        End Get
        Set(ByVal value As Integer)
            Me.OnOwnerIDChanging(value)
            Me.ReportPropertyChanging("OwnerID")
            ' Any Integer, including 0 and negative values, passes SetValidValue unchanged. No
            ' range is enforced here.
            Me._OwnerID = StructuralObject.SetValidValue(value, "OwnerID")
            Me.ReportPropertyChanged("OwnerID")
            Me.OnOwnerIDChanged()
        End Set
    End Property
    Private _OwnerID As Integer
    Partial Private Sub OnOwnerIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnOwnerIDChanged()
    End Sub

End Class
