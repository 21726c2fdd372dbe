' Stand-in for SQL Server, which can't be had here: an Entity Framework 6 provider that keeps the
' model's provider name System.Data.SqlClient, has SQL Server's own provider services write the
' T-SQL, rewrites that text for PostgreSQL (ReescrituraSql) and runs it on Npgsql.
Imports System.Data.Common
Imports System.Data.Entity.Core.Common
Imports System.Data.Entity.Core.Common.CommandTrees
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Infrastructure.DependencyResolution
Imports System.Data.Entity.SqlServer
Imports Npgsql

''' <summary>
''' Registered in the caller's App.config as the provider of System.Data.SqlClient.
''' </summary>
Public Class ServiciosProveedor
    Inherits DbProviderServices

    Public Shared ReadOnly Property Instance As New ServiciosProveedor()

    Private Const NombreProveedor As String = "System.Data.SqlClient"

    Protected Overrides Function GetDbProviderManifestToken(connection As DbConnection) As String
        Return "2008"
    End Function

    Protected Overrides Function GetDbProviderManifest(manifestToken As String) As DbProviderManifest
        Return SqlProviderServices.Instance.GetProviderManifest(manifestToken)
    End Function

    Protected Overrides Function CreateDbCommandDefinition(providerManifest As DbProviderManifest, commandTree As DbCommandTree) As DbCommandDefinition
        Dim sql As DbCommand = SqlProviderServices.Instance.CreateCommandDefinition(providerManifest, commandTree).CreateCommand()
        Return New DefinicionComando(sql)
    End Function

    ''' <summary>
    ''' Npgsql stands where EF looks for SQL Server's client factory, and its connections are taken
    ''' for SQL Server's. Every command runs under an execution strategy that buffers results.
    ''' </summary>
    Public Overrides Function GetService(type As Type, key As Object) As Object
        If type Is GetType(DbProviderFactory) AndAlso NombreProveedor.Equals(key) Then Return NpgsqlFactory.Instance
        If type Is GetType(IProviderInvariantName) AndAlso TypeOf key Is NpgsqlFactory Then Return New NombreInvariante()
        If type Is GetType(Func(Of IDbExecutionStrategy)) AndAlso TypeOf key Is ExecutionStrategyKey AndAlso
            DirectCast(key, ExecutionStrategyKey).ProviderInvariantName = NombreProveedor Then
            Return New Func(Of IDbExecutionStrategy)(Function() New EstrategiaConBuffer())
        End If
        Return MyBase.GetService(type, key)
    End Function

    Private Class NombreInvariante
        Implements IProviderInvariantName
        Public ReadOnly Property Name As String Implements IProviderInvariantName.Name
            Get
                Return NombreProveedor
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The T-SQL command that SQL Server's services wrote, made again as an Npgsql command each
    ''' time EF asks for one.
    ''' </summary>
    Private Class DefinicionComando
        Inherits DbCommandDefinition

        Private ReadOnly _prototipo As DbCommand
        Private ReadOnly _texto As String

        Public Sub New(prototipo As DbCommand)
            _prototipo = prototipo
            _texto = ReescrituraSql.Reescribe(prototipo.CommandText)
        End Sub

        Public Overrides Function CreateCommand() As DbCommand
            Dim c As New NpgsqlCommand(_texto) With {.CommandType = _prototipo.CommandType}
            For Each p As DbParameter In _prototipo.Parameters
                Dim n As New NpgsqlParameter() With {.ParameterName = p.ParameterName, .Direction = p.Direction,
                    .IsNullable = p.IsNullable, .Value = p.Value}
                If p.DbType <> Data.DbType.Object Then n.DbType = p.DbType
                c.Parameters.Add(n)
            Next
            Return c
        End Function
    End Class

    ''' <summary>
    ''' Never retries, but says it would: that makes EF read each result whole before handing it on,
    ''' which a server without multiple open readers per connection needs.
    ''' </summary>
    Private Class EstrategiaConBuffer
        Implements IDbExecutionStrategy

        Public ReadOnly Property RetriesOnFailure As Boolean Implements IDbExecutionStrategy.RetriesOnFailure
            Get
                Return True
            End Get
        End Property

        Public Sub Execute(operation As Action) Implements IDbExecutionStrategy.Execute
            operation()
        End Sub

        Public Function Execute(Of TResult)(operation As Func(Of TResult)) As TResult Implements IDbExecutionStrategy.Execute
            Return operation()
        End Function

        Public Function ExecuteAsync(operation As Func(Of Threading.Tasks.Task), cancellationToken As Threading.CancellationToken) As Threading.Tasks.Task Implements IDbExecutionStrategy.ExecuteAsync
            Return operation()
        End Function

        Public Function ExecuteAsync(Of TResult)(operation As Func(Of Threading.Tasks.Task(Of TResult)), cancellationToken As Threading.CancellationToken) As Threading.Tasks.Task(Of TResult) Implements IDbExecutionStrategy.ExecuteAsync
            Return operation()
        End Function
    End Class
End Class
