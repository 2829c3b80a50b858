''' <summary>
''' Answers the program's modal dialogs and message boxes from the test: each queued answer waits
''' (on the UI thread, through a WinForms timer) for the next matching form to open and acts on it.
''' </summary>
Public Module Dialogs
    Private ReadOnly pending As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly handled As New HashSet(Of Form)
    Private WithEvents ticker As Timer
    Private tickerThread As Integer

    ''' <summary>Acts on the next form of type T that opens.</summary>
    Public Sub Answer(Of T As Form)(ByVal handler As Action(Of T))
        Queue(Function(f) TypeOf f Is T, Sub(f) handler(DirectCast(f, T)))
    End Sub

    ''' <summary>Clicks the button captioned caption ("OK", "Yes", "No", "Cancel") on the next message box.</summary>
    Public Sub AnswerMessage(ByVal caption As String)
        Queue(Function(f) f.GetType().Name.Contains("MessageBox"), Sub(f) Press(f, caption))
    End Sub

    ''' <summary>Clicks the first visible button of form whose text is caption.</summary>
    Public Sub Press(ByVal form As Control, ByVal caption As String)
        For Each c As Control In form.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = caption Then
                DirectCast(c, Button).PerformClick()
                Return
            End If
            If c.HasChildren Then Press(c, caption)
        Next
    End Sub

    ''' <summary>Forgets answers that no dialog took (called by each test's start).</summary>
    Public Sub Reset()
        pending.Clear()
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
        ' A closed dialog is only hidden; its default instance may open again and be answered again.
        handled.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso Not handled.Contains(f) AndAlso pending(0).Key(f) Then
                handled.Add(f)
                Dim act = pending(0).Value
                pending.RemoveAt(0)
                ' Posted, so that an answer which opens another dialog does not stop the timer.
                f.BeginInvoke(New MethodInvoker(Sub() act(f)))
                Return
            End If
        Next
    End Sub
End Module
