''' <summary>
''' Answers the program's modal dialogs and message boxes from the test: each queued answer waits
''' (on the UI thread, through a WinForms timer) for the next matching form to open and acts on it.
''' </summary>
Public Module Dialogs
    Private ReadOnly pending As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly handled As New HashSet(Of Form)
    Private WithEvents ticker As Timer
    Private tickerThread As Integer

    ''' <summary>Acts on the next form of type T (not a subclass of T) that opens.</summary>
    Public Sub Answer(Of T As Form)(ByVal handler As Action(Of T))
        Queue(Function(f) f.GetType() Is GetType(T), Sub(f) handler(DirectCast(f, T)))
    End Sub

    ''' <summary>
    ''' Opens the form T through menu as its window does, runs job on it (job queues the answers of
    ''' the dialogs it opens), then closes it. A failure in job is thrown again here (the form's
    ''' message loop drops it).
    ''' </summary>
    Public Sub InForm(Of T As Form)(ByVal menu As ToolStripMenuItem, ByVal job As Action(Of T))
        Dim failure As Exception = Nothing
        Answer(Of T)(Sub(f)
                         Try
                             job(f)
                         Catch ex As Exception
                             failure = ex
                         Finally
                             f.Close()
                         End Try
                     End Sub)
        menu.PerformClick()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Clicks the button captioned caption ("OK", "Yes", "No", "Cancel") on the next message box.</summary>
    Public Sub AnswerMessage(ByVal caption As String)
        Queue(Function(f) f.GetType().Name.Contains("MessageBox"), Sub(f) Press(f, caption))
    End Sub

    ''' <summary>Answers the next InputBox with text (OK), or cancels it when text is Nothing.</summary>
    Public Sub AnswerInput(ByVal text As String)
        Queue(Function(f) f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox)().Any(),
              Sub(f)
                  If text Is Nothing Then Press(f, "Cancel") : Return
                  f.Controls.OfType(Of TextBox)().First().Text = text
                  Press(f, "OK")
              End Sub)
    End Sub

    ''' <summary>Answers the next open or save file dialog with fileName, or cancels it when fileName is Nothing.</summary>
    Public Sub AnswerFile(ByVal fileName As String)
        ' Mono's file dialog opens on the desktop folder and stops with a message where it is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Queue(Function(f) f.GetType().FullName.StartsWith("System.Windows.Forms.CommonDialog"),
              Sub(f)
                  If fileName Is Nothing Then Press(f, "Cancel") : Return
                  ' The file name box is the editable one of the dialog's two combo boxes.
                  For Each c As Control In f.Controls
                      If TypeOf c Is ComboBox AndAlso DirectCast(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then c.Text = fileName
                  Next
                  If Not Press(f, "Open") Then Press(f, "Save")
              End Sub)
    End Sub

    ''' <summary>Clicks the first visible button of form whose text is caption.</summary>
    Public Function Press(ByVal form As Control, ByVal caption As String) As Boolean
        For Each c As Control In form.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = caption Then
                DirectCast(c, Button).PerformClick()
                Return True
            End If
            If c.HasChildren AndAlso Press(c, caption) Then Return True
        Next
        Return False
    End Function

    ''' <summary>Forgets answers that no dialog took, and the dialogs answered (called by each test's start).</summary>
    Public Sub Reset()
        pending.Clear()
        handled.Clear()
    End Sub

    Public ReadOnly Property Unanswered As Integer
        Get
            Return pending.Count
        End Get
    End Property

    Private Sub Queue(ByVal match As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        pending.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(match, act))
        ' A WinForms timer ticks on the thread that made it, so each test thread gets its own.
        If ticker Is Nothing OrElse tickerThread <> Threading.Thread.CurrentThread.ManagedThreadId Then
            ticker = New Timer With {.Interval = 30}
            tickerThread = Threading.Thread.CurrentThread.ManagedThreadId
        End If
        ticker.Start()
    End Sub

    Private Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        If pending.Count = 0 Then ticker.Stop() : Return
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso Not handled.Contains(f) AndAlso pending(0).Key(f) Then
                handled.Add(f)
                ' A closed dialog is only hidden; its default instance may open again and be answered again.
                AddHandler f.VisibleChanged, Sub() If Not f.Visible Then handled.Remove(f)
                Dim act = pending(0).Value
                pending.RemoveAt(0)
                ' Posted, so that an answer which opens another dialog does not stop the timer.
                f.BeginInvoke(New MethodInvoker(Sub() act(f)))
                Return
            End If
        Next
    End Sub
End Module
