Imports System.IO
Public Class frmVGPLibrary
    Private Sub frmVGPLibrary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' frmVGPLibrary - read dir and put all files in listbox
        Dim dirInfo As New System.IO.DirectoryInfo(gm_pat & "\data\vgps\Library Paths ESR2012")
        Dim fiArr As System.IO.FileInfo() = dirInfo.GetFiles()
        Dim fri As System.IO.FileInfo
        Dim vgpfile As String
        Dim count1 As Integer
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()


        For Each fri In fiArr
            ' The bare name (a FileInfo from GetFiles shows its full path under Mono).
            vgpfile = fri.Name

            ' InStr is 1-based and gives 0 when absent, so F6 anywhere in the name, including
            ' the first character, sends a file to ListBox2.
            count1 = InStr(vgpfile, "F6")
            If count1 > 0 Then
                ListBox2.Items.Add(vgpfile)
            Else
                ListBox1.Items.Add(vgpfile)
            End If

        Next

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Selecting a file closes the form at once and leaves Tcancel unchanged.
        filevgp = gm_pat & "\data\vgps\Library Paths ESR2012\" + ListBox1.Text
        Me.Close()
    End Sub

   
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only Cancel sets Tcancel to -1.
        Tcancel = -1
        Me.Close()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        filevgp = gm_pat & "\data\vgps\Library Paths ESR2012\" + ListBox2.Text
        Me.Close()
    End Sub
End Class
