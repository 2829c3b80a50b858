''' <summary>
''' The program as it starts, for the tests: a data folder of the test's own and the main window
''' (its default instance, which the other forms reach) loaded through its own Load.
''' </summary>
Public Module TestProgram

    ''' <summary>A new, empty data folder with the sub folders the jobs read and write.</summary>
    Public Function NewDataFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "gmap" & Guid.NewGuid().ToString("N").Substring(0, 8))
        For Each f As String In {"data/continents", "data/system", "data/output", "Data/System", "Data/Animations"}
            Directory.CreateDirectory(Path.Combine(dir, f))
        Next
        Return dir
    End Function

    ''' <summary>Starts the main window on dataFolder: the start-up screen is answered, then Load runs.</summary>
    Public Function StartMainWindow(ByVal dataFolder As String) As frmEditor
        Dialogs.Reset()
        GMAP2015.My.MySettings.Default("DataFolder") = dataFolder
        GMAP2015.My.MyProject.Forms.frmEditor = Nothing
        Dialogs.Answer(Of Form3)(Sub(f) f.Command1.PerformClick())
        Dim ed = GMAP2015.My.MyProject.Forms.frmEditor
        ed.Show()
        Application.DoEvents()
        Return ed
    End Function

    ''' <summary>Writes a .c97 outline: records of two Singles, longitude and latitude.</summary>
    Public Sub WriteC97(ByVal fileName As String, ByVal lonLat As Single(,))
        Using w As New BinaryWriter(IO.File.Create(fileName))
            For i = 0 To lonLat.GetUpperBound(0)
                w.Write(lonLat(i, 0))
                w.Write(lonLat(i, 1))
            Next
        End Using
    End Sub

    ''' <summary>The drawing objects the map control holds: (kind, points).</summary>
    Public Function Drawn(ByVal map As AxMetaDrawLib.AxMetaDraw) As List(Of KeyValuePair(Of Integer, PointF()))
        Dim list = CType(GetType(AxMetaDrawLib.AxMetaDraw).GetField("objects", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(map), IEnumerable)
        Dim result As New List(Of KeyValuePair(Of Integer, PointF()))
        For Each o As Object In list
            result.Add(New KeyValuePair(Of Integer, PointF())(o.Kind, o.Points))
        Next
        Return result
    End Function
End Module
