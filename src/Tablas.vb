' Defines Entity Framework entity classes for the PLANEAMIENTOModel conceptual model. Each class
' keeps private backing fields and exposes them through properties that wrap every write in
' ReportPropertyChanging, StructuralObject.SetValidValue and ReportPropertyChanged, so an object
' context can track the edits. Each class has a shared Create function that returns an instance
' with only its integer key set, leaving every other property Nothing. TMunSevilla adds
' ObtieneMunicipios, which reads its entity set from a PLANEAMIENTOEntities context, optionally
' filters it by a comma-separated list of NumMun codes, sorts by MUN and puts a synthetic row
' first. Option Strict is not switched on, so implicit conversions such as Integer to String
' compile in this file.
Option Explicit On
Option Infer On

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Linq.Dynamic

''' <summary>
''' Serializable and DataContract with IsReference:=True let instances go through both binary and
''' data-contract serialization, and the latter keeps shared references as references instead of
''' copying the object. EdmEntityTypeAttribute binds the class to the model entity type of the same
''' name.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TFig_BusWeb")>
<DataContractAttribute(IsReference:=True)>
Public Class TFig_BusWeb
    Inherits EntityObject

    ''' <summary>
    ''' Key backing field. It is written only through the id_TFig_BusWeb setter, so the change
    ''' tracker sees every assignment.
    ''' </summary>
    Private _id_TFig_BusWeb As Integer
    Private _IgFig As Nullable(Of Integer)
    Private _Fig As String
    Private _DesFig As String
    Private _Nor As String

    ''' <summary>
    ''' Returns a detached instance with only the key set. Nothing here adds it to a context, so
    ''' SaveChanges will not persist it until a caller adds or attaches it.
    ''' </summary>
    Public Shared Function CreateTFig_BusWeb(id_TFig_BusWeb As Integer) As TFig_BusWeb
        Dim o As New TFig_BusWeb()
        o.id_TFig_BusWeb = id_TFig_BusWeb
        Return o
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True makes this the identity the context uses to resolve entities, and
    ''' IsNullable:=False matches the Integer type, which cannot hold Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TFig_BusWeb() As Integer
        Get
            Return _id_TFig_BusWeb
        End Get
        Set(value As Integer)
            ' The equality guard means assigning the key its current value raises no
            ' notifications. Only a real change reaches ReportPropertyChanging, which is where
            ' Entity Framework enforces its rules on key edits.
            If Not (_id_TFig_BusWeb = value) Then
                ReportPropertyChanging("id_TFig_BusWeb")
                ' For a non-nullable Integer this overload of SetValidValue returns the value
                ' unchanged. The call keeps the setter in the same shape as the other properties.
                _id_TFig_BusWeb = StructuralObject.SetValidValue(value, "id_TFig_BusWeb")
                ReportPropertyChanged("id_TFig_BusWeb")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IgFig() As Nullable(Of Integer)
        Get
            Return _IgFig
        End Get
        Set(value As Nullable(Of Integer))
            ' Unlike the key, the nullable properties have no equality check. Assigning the
            ' current value still raises both notifications.
            ReportPropertyChanging("IgFig")
            _IgFig = StructuralObject.SetValidValue(value, "IgFig")
            ReportPropertyChanged("IgFig")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fig() As String
        Get
            Return _Fig
        End Get
        Set(value As String)
            ReportPropertyChanging("Fig")
            ' The True argument tells SetValidValue that this column accepts Nothing. With False,
            ' assigning Nothing would throw instead of storing it.
            _Fig = StructuralObject.SetValidValue(value, True, "Fig")
            ReportPropertyChanged("Fig")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DesFig() As String
        Get
            Return _DesFig
        End Get
        Set(value As String)
            ReportPropertyChanging("DesFig")
            _DesFig = StructuralObject.SetValidValue(value, True, "DesFig")
            ReportPropertyChanged("DesFig")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nor() As String
        Get
            Return _Nor
        End Get
        Set(value As String)
            ReportPropertyChanging("Nor")
            _Nor = StructuralObject.SetValidValue(value, True, "Nor")
            ReportPropertyChanged("Nor")
        End Set
    End Property

End Class

''' <summary>
''' Entity with an integer key, a nullable text GrupoDoc and a nullable integer NumOrden. Its
''' properties use the same change-notification pattern as TFig_BusWeb.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TGrupoDoc")>
<DataContractAttribute(IsReference:=True)>
Public Class TGrupoDoc
    Inherits EntityObject

    Private _id_TGrupoDoc As Integer
    Private _GrupoDoc As String
    ''' <summary>
    ''' NumOrden is a nullable Integer here and in TMun and TMun1, but a String in TMunSevilla. Code
    ''' that sorts or compares across these types must convert.
    ''' </summary>
    Private _NumOrden As Nullable(Of Integer)

    ''' <summary>
    ''' As with the other Create functions, only the key is set, and the instance is not attached to
    ''' any context.
    ''' </summary>
    Public Shared Function CreateTGrupoDoc(id_TGrupoDoc As Integer) As TGrupoDoc
        Dim o As New TGrupoDoc()
        o.id_TGrupoDoc = id_TGrupoDoc
        Return o
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TGrupoDoc() As Integer
        Get
            Return _id_TGrupoDoc
        End Get
        Set(value As Integer)
            If Not (_id_TGrupoDoc = value) Then
                ReportPropertyChanging("id_TGrupoDoc")
                _id_TGrupoDoc = StructuralObject.SetValidValue(value, "id_TGrupoDoc")
                ReportPropertyChanged("id_TGrupoDoc")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property GrupoDoc() As String
        Get
            Return _GrupoDoc
        End Get
        Set(value As String)
            ReportPropertyChanging("GrupoDoc")
            _GrupoDoc = StructuralObject.SetValidValue(value, True, "GrupoDoc")
            ReportPropertyChanged("GrupoDoc")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumOrden() As Nullable(Of Integer)
        Get
            Return _NumOrden
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumOrden")
            ' The Nullable overload of SetValidValue stores Nothing as is. A missing order number
            ' stays Nothing rather than becoming 0.
            _NumOrden = StructuralObject.SetValidValue(value, "NumOrden")
            ReportPropertyChanged("NumOrden")
        End Set
    End Property

End Class

''' <summary>
''' Entity holding the text codes COD, NVI and CMU, a numeric NOR, a tri-state Igualar flag and an
''' optional NumTra. Its setters follow the same tracked pattern.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TIgualar")>
<DataContractAttribute(IsReference:=True)>
Public Class TIgualar
    Inherits EntityObject

    Private _id_TIgualar As Integer
    Private _COD As String
    Private _NVI As String
    ''' <summary>
    ''' NOR is a nullable Double here, while TFig_BusWeb has a String property named Nor. Values
    ''' that share this name across the two types are not interchangeable without conversion.
    ''' </summary>
    Private _NOR As Nullable(Of Double)
    Private _CMU As String
    ''' <summary>
    ''' Nullable Boolean, so there are three states: Nothing, True and False. A test such as "If
    ''' x.Igualar Then" has to decide how Nothing is treated.
    ''' </summary>
    Private _Igualar As Nullable(Of Boolean)
    Private _NumTra As Nullable(Of Integer)

    Public Shared Function CreateTIgualar(id_TIgualar As Integer) As TIgualar
        Dim o As New TIgualar()
        o.id_TIgualar = id_TIgualar
        Return o
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TIgualar() As Integer
        Get
            Return _id_TIgualar
        End Get
        Set(value As Integer)
            ' Same guard as on the other keys: reassigning an unchanged id raises no change
            ' notifications.
            If Not (_id_TIgualar = value) Then
                ReportPropertyChanging("id_TIgualar")
                _id_TIgualar = StructuralObject.SetValidValue(value, "id_TIgualar")
                ReportPropertyChanged("id_TIgualar")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property COD() As String
        Get
            Return _COD
        End Get
        Set(value As String)
            ReportPropertyChanging("COD")
            _COD = StructuralObject.SetValidValue(value, True, "COD")
            ReportPropertyChanged("COD")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NVI() As String
        Get
            Return _NVI
        End Get
        Set(value As String)
            ReportPropertyChanging("NVI")
            _NVI = StructuralObject.SetValidValue(value, True, "NVI")
            ReportPropertyChanged("NVI")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NOR() As Nullable(Of Double)
        Get
            Return _NOR
        End Get
        Set(value As Nullable(Of Double))
            ' Notifications bracket the write in this order, Changing before the field changes and
            ' Changed after it, so the tracker can capture the old value first.
            ReportPropertyChanging("NOR")
            _NOR = StructuralObject.SetValidValue(value, "NOR")
            ReportPropertyChanged("NOR")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CMU() As String
        Get
            Return _CMU
        End Get
        Set(value As String)
            ReportPropertyChanging("CMU")
            _CMU = StructuralObject.SetValidValue(value, True, "CMU")
            ReportPropertyChanged("CMU")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Igualar() As Nullable(Of Boolean)
        Get
            Return _Igualar
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("Igualar")
            _Igualar = StructuralObject.SetValidValue(value, "Igualar")
            ReportPropertyChanged("Igualar")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumTra() As Nullable(Of Integer)
        Get
            Return _NumTra
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumTra")
            _NumTra = StructuralObject.SetValidValue(value, "NumTra")
            ReportPropertyChanged("NumTra")
        End Set
    End Property

End Class

''' <summary>
''' Entity with a text NumMun, a text Mun, a nullable integer NumOrden and a free-text Nota. Each is
''' written through change-tracked setters.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TMun")>
<DataContractAttribute(IsReference:=True)>
Public Class TMun
    Inherits EntityObject

    Private _id_TMun As Integer
    Private _NumMun As String
    Private _Mun As String
    Private _NumOrden As Nullable(Of Integer)
    Private _Nota As String

    ''' <summary>
    ''' Returns an instance with only id_TMun set. NumMun, Mun, NumOrden and Nota remain Nothing
    ''' until assigned.
    ''' </summary>
    Public Shared Function CreateTMun(id_TMun As Integer) As TMun
        Dim o As New TMun()
        o.id_TMun = id_TMun
        Return o
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TMun() As Integer
        Get
            Return _id_TMun
        End Get
        Set(value As Integer)
            If Not (_id_TMun = value) Then
                ReportPropertyChanging("id_TMun")
                _id_TMun = StructuralObject.SetValidValue(value, "id_TMun")
                ReportPropertyChanged("id_TMun")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set(value As String)
            ReportPropertyChanging("NumMun")
            _NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Mun() As String
        Get
            Return _Mun
        End Get
        Set(value As String)
            ReportPropertyChanging("Mun")
            _Mun = StructuralObject.SetValidValue(value, True, "Mun")
            ReportPropertyChanged("Mun")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumOrden() As Nullable(Of Integer)
        Get
            Return _NumOrden
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumOrden")
            _NumOrden = StructuralObject.SetValidValue(value, "NumOrden")
            ReportPropertyChanged("NumOrden")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nota() As String
        Get
            Return _Nota
        End Get
        Set(value As String)
            ReportPropertyChanging("Nota")
            _Nota = StructuralObject.SetValidValue(value, True, "Nota")
            ReportPropertyChanged("Nota")
        End Set
    End Property

End Class

''' <summary>
''' Same columns as TMun except Nota, mapped to its own entity type TMun1 with its own key, so rows
''' of the two types are separate entities.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TMun1")>
<DataContractAttribute(IsReference:=True)>
Public Class TMun1
    Inherits EntityObject

    Private _id_TMun1 As Integer
    Private _NumMun As String
    Private _Mun As String
    Private _NumOrden As Nullable(Of Integer)

    Public Shared Function CreateTMun1(id_TMun1 As Integer) As TMun1
        Dim o As New TMun1()
        o.id_TMun1 = id_TMun1
        Return o
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TMun1() As Integer
        Get
            Return _id_TMun1
        End Get
        Set(value As Integer)
            If Not (_id_TMun1 = value) Then
                ReportPropertyChanging("id_TMun1")
                _id_TMun1 = StructuralObject.SetValidValue(value, "id_TMun1")
                ReportPropertyChanged("id_TMun1")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set(value As String)
            ReportPropertyChanging("NumMun")
            _NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Mun() As String
        Get
            Return _Mun
        End Get
        Set(value As String)
            ReportPropertyChanging("Mun")
            _Mun = StructuralObject.SetValidValue(value, True, "Mun")
            ReportPropertyChanged("Mun")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumOrden() As Nullable(Of Integer)
        Get
            Return _NumOrden
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumOrden")
            _NumOrden = StructuralObject.SetValidValue(value, "NumOrden")
            ReportPropertyChanged("NumOrden")
        End Set
    End Property

End Class

''' <summary>
''' Entity type read by ObtieneMunicipios. Its NumOrden is a String and its name column is MUN,
''' unlike Mun in TMun and TMun1.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="PLANEAMIENTOModel", Name:="TMunSevilla")>
<DataContractAttribute(IsReference:=True)>
Public Class TMunSevilla
    Inherits EntityObject

    Private _id_TMunSevilla As Integer
    Private _NumMun As String
    ''' <summary>
    ''' Stored as text, so ordering by this field is alphabetical: "10" sorts before "9".
    ''' </summary>
    Private _NumOrden As String
    Private _MUN As String

    Public Shared Function CreateTMunSevilla(id_TMunSevilla As Integer) As TMunSevilla
        Dim o As New TMunSevilla()
        o.id_TMunSevilla = id_TMunSevilla
        Return o
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_TMunSevilla() As Integer
        Get
            Return _id_TMunSevilla
        End Get
        Set(value As Integer)
            If Not (_id_TMunSevilla = value) Then
                ReportPropertyChanging("id_TMunSevilla")
                _id_TMunSevilla = StructuralObject.SetValidValue(value, "id_TMunSevilla")
                ReportPropertyChanged("id_TMunSevilla")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumMun() As String
        Get
            Return _NumMun
        End Get
        Set(value As String)
            ReportPropertyChanging("NumMun")
            _NumMun = StructuralObject.SetValidValue(value, True, "NumMun")
            ReportPropertyChanged("NumMun")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumOrden() As String
        Get
            Return _NumOrden
        End Get
        Set(value As String)
            ReportPropertyChanging("NumOrden")
            _NumOrden = StructuralObject.SetValidValue(value, True, "NumOrden")
            ReportPropertyChanged("NumOrden")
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

    ''' <summary>
    ''' Returns TMunSevilla rows sorted by MUN, with a synthetic row always at index 0. When
    ''' Restricciones is not empty, only rows whose NumMun equals one of its comma-separated items
    ''' are kept. Items are compared exactly as given, without trimming, so " 091" does not match
    ''' "091".
    ''' </summary>
    Public Shared Function ObtieneMunicipios(bd As PLANEAMIENTOEntities, Restricciones As String) As List(Of TMunSevilla)
        Dim res As List(Of TMunSevilla)
        ' VB treats Nothing as equal to "" in this comparison, so a Nothing argument also takes
        ' the unfiltered branch.
        If Restricciones <> "" Then
            Dim strWhere As String = ""
            ' With Option Strict off, the "," string is converted to the Char separator for Split.
            ' Split never returns an empty array, so there is always at least one clause to build.
            Dim arrayRest() As String = Restricciones.Split(",")
            ' args has one slot per element, indexed the same way as the @ placeholders written
            ' below.
            Dim args(arrayRest.Length - 1) As Object
            Dim i As Integer = 0
            For Each k As String In arrayRest
                ' Each code becomes a numbered parameter instead of text spliced into the
                ' expression, and Dynamic LINQ binds args to the placeholders by position. For
                ' "041,091" the loop builds " Or NumMun=@0 Or NumMun=@1" with args {"041","091"}.
                strWhere &= " Or NumMun=@" & i
                args(i) = k
                i += 1
            Next
            ' Drops the leading " Or " (four characters), leaving "NumMun=@0 Or NumMun=@1". A
            ' trailing comma adds an empty item, and therefore a clause that matches an empty
            ' NumMun.
            strWhere = strWhere.Substring(4)
            ' The string-based Where from System.Linq.Dynamic composes with the typed OrderBy into
            ' one query. That query runs against the database when ToList executes.
            res = bd.TMunSevilla.Where(strWhere, args).OrderBy(Function(x) x.MUN).ToList()
        Else
            ' Unfiltered path: the whole entity set, sorted by MUN the same way as the filtered
            ' path.
            res = (From x In bd.TMunSevilla Order By x.MUN).ToList()
        End If
        ' The synthetic row is created with New and never added to bd. It exists only in the
        ' returned list, is never saved, and keeps key 0.
        Dim m As New TMunSevilla()
        m.NumMun = "000"
        m.MUN = "**AMBITO SUPRAMUNICIPAL**"
        ' NumOrden is a String, so the Integer 0 is implicitly converted to "0". This compiles
        ' only because Option Strict is off.
        m.NumOrden = 0
        ' Inserting after the query has been sorted keeps this row first, whatever its MUN text.
        res.Insert(0, m)
        Return res
    End Function

End Class
