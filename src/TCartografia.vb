' Defines the Entity Framework entity mapped to TCartografia in PLANEAMIENTOModel. It has an
' integer key, three nullable strings and ten nullable integers, nine of which start with CAR_,
' including CAR_TOTAL. Each setter reports its write to the inherited EntityObject tracking before
' and after the write, and passes the value through StructuralObject.SetValidValue. The properties
' are independent: no setter derives, limits or checks one value against another. The shared
' factory returns an instance with only the key set.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' The object layer matches this class to the model type by these NamespaceName and Name values, so
''' renaming the class does not change which model type it maps to.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TCartografia")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class TCartografia
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new TCartografia object.
    '''</summary>
    '''<param name="id_TCartografia">Initial value of id_TCartografia.</param>
    Public Shared Function CreateTCartografia(id_TCartografia As Integer) As TCartografia
        Dim _TCartografia As TCartografia = New TCartografia()
        ' The key goes through the property setter. CreateTCartografia(3) moves the key from 0 to
        ' 3 with both notifications, and CreateTCartografia(0) raises none.
        _TCartografia.id_TCartografia = id_TCartografia
        Return _TCartografia
    End Function

    #End Region
    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TCartografia As Integer
        Get
            Return Me._id_TCartografia
        End Get
        Set
            ' An equal value returns without notifying, so assigning the current key again is
            ' harmless even on an entity the tracker already holds.
            If Me._id_TCartografia <> value Then
                Me.ReportPropertyChanging("id_TCartografia")
                Me._id_TCartografia = StructuralObject.SetValidValue(value, "id_TCartografia")
                Me.ReportPropertyChanged("id_TCartografia")
            End If
        End Set
    End Property
    Private _id_TCartografia As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumMun As String
        Get
            Return Me._NumMun
        End Get
        Set
            ' There is no equality check here, so each assignment of NumMun is reported as a
            ' change, including one that repeats the current value.
            Me.ReportPropertyChanging("NumMun")
            Me._NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            Me.ReportPropertyChanged("NumMun")
        End Set
    End Property
    Private _NumMun As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumOrden As String
        Get
            Return Me._NumOrden
        End Get
        Set
            Me.ReportPropertyChanging("NumOrden")
            Me._NumOrden = StructuralObject.SetValidValue(value, True, "NumOrden")
            Me.ReportPropertyChanged("NumOrden")
        End Set
    End Property
    Private _NumOrden As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property MUN As String
        Get
            Return Me._MUN
        End Get
        Set
            Me.ReportPropertyChanging("MUN")
            Me._MUN = StructuralObject.SetValidValue(value, True, "MUN")
            Me.ReportPropertyChanged("MUN")
        End Set
    End Property
    Private _MUN As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_500_v2 As System.Nullable(Of Integer)
        Get
            Return Me._CAR_500_v2
        End Get
        Set
            ' For Nullable(Of Integer), SetValidValue carries no nullability flag, and Nothing
            ' passes straight through, which IsNullable=True allows.
            Me.ReportPropertyChanging("CAR_500_v2")
            Me._CAR_500_v2 = StructuralObject.SetValidValue(value, "CAR_500_v2")
            Me.ReportPropertyChanged("CAR_500_v2")
        End Set
    End Property
    Private _CAR_500_v2 As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_E_500 As System.Nullable(Of Integer)
        Get
            Return Me._CAR_E_500
        End Get
        Set
            Me.ReportPropertyChanging("CAR_E_500")
            Me._CAR_E_500 = StructuralObject.SetValidValue(value, "CAR_E_500")
            Me.ReportPropertyChanged("CAR_E_500")
        End Set
    End Property
    Private _CAR_E_500 As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_1000_v4 As System.Nullable(Of Integer)
        Get
            Return Me._CAR_1000_v4
        End Get
        Set
            Me.ReportPropertyChanging("CAR_1000_v4")
            Me._CAR_1000_v4 = StructuralObject.SetValidValue(value, "CAR_1000_v4")
            Me.ReportPropertyChanged("CAR_1000_v4")
        End Set
    End Property
    Private _CAR_1000_v4 As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_E_1000 As System.Nullable(Of Integer)
        Get
            Return Me._CAR_E_1000
        End Get
        Set
            Me.ReportPropertyChanging("CAR_E_1000")
            Me._CAR_E_1000 = StructuralObject.SetValidValue(value, "CAR_E_1000")
            Me.ReportPropertyChanged("CAR_E_1000")
        End Set
    End Property
    Private _CAR_E_1000 As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_2000_v8 As System.Nullable(Of Integer)
        Get
            Return Me._CAR_2000_v8
        End Get
        Set
            Me.ReportPropertyChanging("CAR_2000_v8")
            Me._CAR_2000_v8 = StructuralObject.SetValidValue(value, "CAR_2000_v8")
            Me.ReportPropertyChanged("CAR_2000_v8")
        End Set
    End Property
    Private _CAR_2000_v8 As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_E_2000 As System.Nullable(Of Integer)
        Get
            Return Me._CAR_E_2000
        End Get
        Set
            Me.ReportPropertyChanging("CAR_E_2000")
            Me._CAR_E_2000 = StructuralObject.SetValidValue(value, "CAR_E_2000")
            Me.ReportPropertyChanged("CAR_E_2000")
        End Set
    End Property
    Private _CAR_E_2000 As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_5000_v16 As System.Nullable(Of Integer)
        Get
            Return Me._CAR_5000_v16
        End Get
        Set
            Me.ReportPropertyChanging("CAR_5000_v16")
            Me._CAR_5000_v16 = StructuralObject.SetValidValue(value, "CAR_5000_v16")
            Me.ReportPropertyChanged("CAR_5000_v16")
        End Set
    End Property
    Private _CAR_5000_v16 As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_E_5000 As System.Nullable(Of Integer)
        Get
            Return Me._CAR_E_5000
        End Get
        Set
            Me.ReportPropertyChanging("CAR_E_5000")
            Me._CAR_E_5000 = StructuralObject.SetValidValue(value, "CAR_E_5000")
            Me.ReportPropertyChanged("CAR_E_5000")
        End Set
    End Property
    Private _CAR_E_5000 As System.Nullable(Of Integer)

    ''' <summary>
    ''' In this class OrdMun is a nullable integer, while TAmbitos1 declares OrdMun as a string, so
    ''' joining or copying between the two needs a conversion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property OrdMun As System.Nullable(Of Integer)
        Get
            Return Me._OrdMun
        End Get
        Set
            Me.ReportPropertyChanging("OrdMun")
            Me._OrdMun = StructuralObject.SetValidValue(value, "OrdMun")
            Me.ReportPropertyChanged("OrdMun")
        End Set
    End Property
    Private _OrdMun As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CAR_TOTAL As System.Nullable(Of Integer)
        Get
            Return Me._CAR_TOTAL
        End Get
        Set
            ' CAR_TOTAL is stored exactly as assigned, and nothing here sums the other CAR_
            ' properties. For example, changing CAR_E_500 from 3 to 4 leaves CAR_TOTAL as it was,
            ' so the caller must keep the total in step.
            Me.ReportPropertyChanging("CAR_TOTAL")
            Me._CAR_TOTAL = StructuralObject.SetValidValue(value, "CAR_TOTAL")
            Me.ReportPropertyChanged("CAR_TOTAL")
        End Set
    End Property
    Private _CAR_TOTAL As System.Nullable(Of Integer)

    #End Region

End Class
