' The TableAdapters of the two typed datasets. Each reads every row of its table through the
' provider and connection string of a connection-string setting in app.config (GMAP2015.exe.config),
' read afresh on each Fill: the MS Access file through System.Data.OleDb by default, or a SQLite
' file through Mono.Data.Sqlite holding a table of the same name and columns.

Friend Module DBFILL

    ' Fills table from sql on the database named by the connection-string setting settingName and
    ' returns the number of rows read. Columns are matched by name; a column the file lacks stays null.
    Function FillFromSetting(ByVal table As DataTable, ByVal settingName As String, ByVal sql As String, ByVal clearFirst As Boolean) As Integer
        Dim setting As System.Configuration.ConnectionStringSettings
        setting = System.Configuration.ConfigurationManager.ConnectionStrings(settingName)
        Dim factory As System.Data.Common.DbProviderFactory
        factory = System.Data.Common.DbProviderFactories.GetFactory(setting.ProviderName)
        Using conn As System.Data.Common.DbConnection = factory.CreateConnection()
            conn.ConnectionString = setting.ConnectionString
            Dim cmd As System.Data.Common.DbCommand = conn.CreateCommand()
            cmd.CommandText = sql
            Dim adapter As System.Data.Common.DbDataAdapter = factory.CreateDataAdapter()
            adapter.SelectCommand = cmd
            If clearFirst Then table.Clear()
            Return adapter.Fill(table)
        End Using
    End Function

End Module

Namespace Gobal2003_OneTableDataSetTableAdapters

    Public Class pmoutTableAdapter
        Public ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As Gobal2003_OneTableDataSet.pmoutDataTable) As Integer
            Return FillFromSetting(dataTable, "Gobal2003_OneTableDataSetConnectionString", "SELECT * FROM [pmout]", ClearBeforeFill)
        End Function
    End Class

End Namespace

Namespace PrecambrianDB_Aug2014DataSet1TableAdapters

    Public Class _2014_08_05_20_20TableAdapter
        Public ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As PrecambrianDB_Aug2014DataSet1.__2014_08_05_20_20DataTable) As Integer
            Return FillFromSetting(dataTable, "PrecambrianDB_Aug2014DataSet1ConnectionString", "SELECT * FROM [_2014-08-05_20-20]", ClearBeforeFill)
        End Function
    End Class

End Namespace
