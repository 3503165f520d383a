Imports System.Data.Common

''' <summary>
''' The items of the ItemPlanner database: tblItems, with for each item its name, destination
''' folder, the fixed part and date format of its file names and its broadcasts a day.
''' </summary>
Partial Public Class ItemPlannerServerDataSet
    Inherits DataSet

    Private ReadOnly m_tblItems As New DataTable("tblItems")

    Public Sub New()
        DataSetName = "ItemPlannerServerDataSet"
        With m_tblItems.Columns
            With .Add("ID", GetType(Integer))
                .AutoIncrement = True
                .AutoIncrementSeed = -1
                .AutoIncrementStep = -1
            End With
            .Add("Naam", GetType(String))
            .Add("Opt2Directory", GetType(String))
            .Add("Opt2VastNaamGedeelte", GetType(String))
            .Add("Opt2FormatGedeelte", GetType(String))
            .Add("Opt2VariabelNaamGedeelte", GetType(Integer))
        End With
        m_tblItems.PrimaryKey = {m_tblItems.Columns("ID")}
        Tables.Add(m_tblItems)
    End Sub

    Public ReadOnly Property tblItems As DataTable
        Get
            Return m_tblItems
        End Get
    End Property
End Class

Namespace ItemPlannerServerDataSetTableAdapters

    ''' <summary>
    ''' Reads and writes tblItems. The Access engine does not run on this machine and Mono's OleDb
    ''' is not implemented, so the connection and data adapter come from the ADO.NET provider
    ''' factory "Mono.Data.Sqlite": here ItemPlannerServer.mdb is a SQLite file, and the
    ''' Access-style connection string is taken unchanged.
    ''' </summary>
    Partial Public Class tblItemsTableAdapter
        Inherits System.ComponentModel.Component

        Private Shared ReadOnly m_Factory As DbProviderFactory = DbProviderFactories.GetFactory("Mono.Data.Sqlite")
        Private ReadOnly m_Connection As DbConnection = m_Factory.CreateConnection()

        Public Property ClearBeforeFill As Boolean = True

        Public ReadOnly Property Connection As DbConnection
            Get
                Return m_Connection
            End Get
        End Property

        ''' <summary>An adapter on tblItems whose inserts, updates and deletes a command builder makes, with parameters.</summary>
        Private Function CreateAdapter() As DbDataAdapter
            Dim adapter As DbDataAdapter = m_Factory.CreateDataAdapter()
            adapter.SelectCommand = m_Connection.CreateCommand()
            adapter.SelectCommand.CommandText = "SELECT ID, Naam, Opt2Directory, Opt2VastNaamGedeelte, Opt2FormatGedeelte, Opt2VariabelNaamGedeelte FROM tblItems"
            Dim builder As DbCommandBuilder = m_Factory.CreateCommandBuilder()
            builder.DataAdapter = adapter
            Return adapter
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Return CreateAdapter().Fill(dataTable)
        End Function

        Public Function Update(dataTable As DataTable) As Integer
            Return CreateAdapter().Update(dataTable)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then m_Connection.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
