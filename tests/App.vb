Imports System.IO
Imports System.Threading

''' <summary>
''' Starts the program through mdlMain.Main on a thread of its own, as a user starts it, and
''' answers its modal dialogs in the order that a test gives. The trial message at start is
''' answered No each time, as a user of the trial does.
''' </summary>
Module App
    ''' <summary>The text of each message box or dialog shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private Body As Action(Of frmMain)
    Private Failure As Exception

    Public ReadOnly Property IniFile As String =
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "PCLog", "PCLog", "PCLog.ini")
    Public ReadOnly Property Dir As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly Property Work As String = Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "work")).FullName

    ''' <summary>A file in the work folder, written with the given lines as the program writes.</summary>
    Function TempFile(name As String, ParamArray lines As String()) As String
        Dim file = Path.Combine(Work, name)
        IO.File.WriteAllLines(file, lines, Text.Encoding.Default)
        Return file
    End Function

    Function Rows(list As ListView, ParamArray columns As Integer()) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", columns.Select(Function(c) i.SubItems(c).Text))).ToArray()
    End Function

    Sub Answer(result As DialogResult)
        Answers.Enqueue(Sub(f) f.DialogResult = result)
    End Sub

    Sub Answer(action As Action(Of Form))
        Answers.Enqueue(action)
    End Sub

    ''' <summary>Answers the next file dialog with the given file, as typed in its name box.</summary>
    Sub AnswerFile(file As String)
        Answer(Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub)
    End Sub

    ''' <summary>Opens the file from File > 開く, as a user picks it.</summary>
    Sub OpenFile(m As frmMain, file As String)
        AnswerFile(file)
        m.MenuItem開く.PerformClick()
    End Sub

    ''' <summary>Opens the file, then fetches the event log onto it, which leaves changes unsaved.</summary>
    Sub OpenAndFetch(m As frmMain, file As String)
        OpenFile(m, file)
        Answer(DialogResult.Yes)
        m.MenuItemイベントログ取得.PerformClick()
    End Sub

    ''' <summary>
    ''' Installs the shipped ini with the given lines added to its [Setting] section, starts the
    ''' program, runs body once the main window is up, then closes the window.
    ''' </summary>
    Sub Run(body As Action(Of frmMain), ParamArray settings As String())
        Directory.CreateDirectory(Path.GetDirectoryName(IniFile))
        File.WriteAllText(IniFile, File.ReadAllText(Path.Combine(Dir, "PCLog.ini")) & String.Join(vbCrLf, settings) & vbCrLf)
        RunAgain(body)
    End Sub

    ''' <summary>Starts the program again with the ini as the last run left it.</summary>
    Sub RunAgain(body As Action(Of frmMain))
        Dim given = Answers.ToArray()
        Answers.Clear()
        Answer(DialogResult.No)
        For Each a In given : Answers.Enqueue(a) : Next
        App.Body = body
        Messages.Clear()
        Answered.Clear()
        Failure = Nothing
        Dim t As New Thread(
            Sub()
                Dim timer As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                AddHandler timer.Tick, AddressOf OnTick
                Try
                    mdlMain.Main()
                Catch ex As Exception
                    Failure = ex
                End Try
                timer.Dispose()
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(2)) Then t.Abort() : Throw New TimeoutException("the program did not close: " & String.Join(" / ", Messages))
        Dim left = Answers.Count
        Answers.Clear()
        Body = Nothing
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
        Assert.True(left = 0, left & " answers were not used; shown: " & String.Join(" / ", Messages))
    End Sub

    Private Sub OnTick(sender As Object, e As EventArgs)
        Dim forms = Application.OpenForms.Cast(Of Form)().ToList()
        Dim dialog = forms.LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f))
        If dialog IsNot Nothing Then
            ' A file dialog shows the same form again, to be answered again.
            Answered.Add(dialog)
            Dim hidden As EventHandler = Nothing
            hidden = Sub()
                         Answered.Remove(dialog)
                         RemoveHandler dialog.VisibleChanged, hidden
                     End Sub
            AddHandler dialog.VisibleChanged, hidden
            Dim text = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Messages.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
            If Answers.Count = 0 Then
                If Failure Is Nothing Then Failure = New InvalidOperationException("unanswered dialog: " & Messages.Last())
                dialog.DialogResult = DialogResult.Cancel
            Else
                ' From the message loop, not from the timer, so that the timer ticks in the
                ' dialogs that an answer opens.
                dialog.BeginInvoke(Answers.Dequeue(), dialog)
            End If
            Return
        End If
        Dim main = forms.OfType(Of frmMain)().FirstOrDefault()
        If Body Is Nothing OrElse main Is Nothing OrElse Not main.Visible OrElse forms.Any(Function(f) f.Modal) Then Return
        main.BeginInvoke(New Action(Of frmMain, Action(Of frmMain))(AddressOf RunBody), main, Body)
        Body = Nothing
    End Sub

    Private Sub RunBody(main As frmMain, todo As Action(Of frmMain))
        Try
            todo(main)
        Catch ex As Exception
            Failure = ex
        End Try
        If Not main.IsDisposed Then main.Close()
        If Not main.IsDisposed Then Application.ExitThread()
    End Sub
End Module
