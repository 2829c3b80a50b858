Option Strict Off
Option Explicit On
Friend Class frmPhanerozoicTimeScale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The periods of the Phanerozoic on the ICS International Chronostratigraphic Chart 2014, each
    ''' with its top and base in Ma (the base of the Cretaceous is not fixed by a GSSP, hence ~).
    ''' </summary>
    Private Sub frmPhanerozoicTimeScale_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim period() As String = {"Quaternary", "Neogene", "Paleogene", "Cretaceous", "Jurassic", "Triassic", _
            "Permian", "Carboniferous", "Devonian", "Silurian", "Ordovician", "Cambrian"}
        Dim base() As String = {"2.58", "23.03", "66.0", "~145.0", "201.3", "252.17", _
            "298.9", "358.9", "419.2", "443.8", "485.4", "541.0"}
        Dim top As String = "0"
        Dim i As Integer

        DataGridView1.Rows.Clear()
        For i = 0 To 11
            DataGridView1.Rows.Add(period(i), top, base(i))
            top = base(i)
        Next i
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub
End Class
