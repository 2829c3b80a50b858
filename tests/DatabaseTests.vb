' Import > the global paleomagnetic database (the Precambrian one: VgpTable2Tests), read from small
' SQLite files (Mono.Data.Sqlite) that the tests write where the connection strings of tests/app.config point.
Public Class DatabaseTests

    ' Makes an empty folder and points |DataDirectory|, which the test config's connection strings
    ' name, at it.
    Private Shared Function NewDataFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "gmap_db_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Return dir
    End Function

    ' Writes a SQLite file of that name in a new data folder, holding one table; each row's values
    ' go in as parameters.
    Private Shared Sub MakeDb(name As String, createSql As String, insertSql As String, rows As Object()())
        Using conn As DbConnection = DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
            conn.ConnectionString = "Data Source=" & Path.Combine(NewDataFolder(), name)
            conn.Open()
            Dim cmd As DbCommand = conn.CreateCommand()
            cmd.CommandText = createSql
            cmd.ExecuteNonQuery()
            cmd.CommandText = insertSql
            For Each row As Object() In rows
                cmd.Parameters.Clear()
                For Each v As Object In row
                    Dim p As DbParameter = cmd.CreateParameter()
                    p.Value = v
                    cmd.Parameters.Add(p)
                Next
                cmd.ExecuteNonQuery()
            Next
        End Using
    End Sub

    <Fact>
    Sub GlobalDatabase_LoadFilterAndCopyToVgp()
        MakeDb("Gobal2003_OneTable.sqlite",
            "CREATE TABLE pmout (ID INTEGER, Demagcode REAL, LOMAGAGE REAL, HIMAGAGE REAL, CONTINENT TEXT, Place TEXT, Authors TEXT, Rocktype TEXT, Dec REAL, Inc REAL, ED95 REAL, SLAT REAL, SLONG REAL, PLAT REAL, PLONG REAL, Year REAL)",
            "INSERT INTO pmout VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)",
            {New Object() {1, 3, 250, 300, "Europe", "Oslo, Norway", "Smith A.", "basalt", 10, 20, 5, 60, 10, 70, 150, 1998},
             New Object() {2, 2, 3800, 4500, "Africa", "Kaapvaal, South Africa", "Jones B.", "gabbro", 30, -40, 8, -26, 28, -10, 20, 2001},
             New Object() {3, 1, 100, 120, "Asia", "Tarim, China", "Li C.", "red beds", 5, 45, DBNull.Value, 40, 80, 75, 190, 1985}})
        Tcancel = -1

        Dim f As New GlobalPMDbase
        f.Show()
        Assert.Equal(3, f.Gobal2003_OneTableDataSet.pmout.Count)
        ' The default limits (demag code >= 0, ages 0 to 4000) drop the pole aged 3800-4500.
        f.Button2.PerformClick()
        Assert.Equal(2, f.BindingSource1.Count)
        f.CopyToGPFormatToolStripMenuItem1.PerformClick()

        Assert.Equal(2, lenvgp)
        Assert.Equal(0, Tcancel)
        ' Sorted by LOMAGAGE: the Tarim pole first, its null ED95 stored as 0, its age the midpoint.
        Assert.Equal({5.0, 45.0, 0.0, 40.0, 80.0, 75.0, 190.0, 0.0, 0.0, 110.0}, Enumerable.Range(1, 10).Select(Function(k) vgp(k, 1)).ToArray())
        Assert.Equal(275.0, vgp(10, 2))
        Assert.Equal("3  Europe [Place: Oslo, Norway] [Rocktype: basalt] [LOW/HIGH MAG AGE: 250/300] [Authors: Smith A.]", gp(2))
        ' Published since 1990: the Tarim pole of 1985 goes.
        f.TextBox8.Text = "1990"
        f.Button2.PerformClick()
        Assert.Equal(1, f.BindingSource1.Count)
        f.Dispose()
    End Sub
End Class
