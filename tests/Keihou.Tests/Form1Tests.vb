''' <summary>
''' Drives Form1 as a user does: its dropdown, its text box and its two menu items. A timer
''' answers each dialog that opens (the InputBox, then any message box) and records its caption.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets a fresh form, which Dispose
    ''' releases afterwards.
    ''' </summary>
    Private ReadOnly form As New Keihou.Form1()
    Private ReadOnly combo As ComboBox
    Private ReadOnly box As TextBox
    Private ReadOnly dialogs As New List(Of String)

    Public Sub New()
        ' The form is shown before the lookups, and Single makes the constructor fail unless
        ' exactly one ComboBox and one TextBox sit directly on the form.
        form.Show()
        combo = form.Controls.OfType(Of ComboBox)().Single()
        box = form.Controls.OfType(Of TextBox)().Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the expected chapter text from the Texts folder beside the test assembly, decoded as
    ''' Shift-JIS, so it can be compared with the text box.
    ''' </summary>
    Private Shared Function Chapter(ByVal name As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Texts", name & ".txt"), _
            Text.Encoding.GetEncoding("shift-jis"))
    End Function

    ''' <summary>Clicks 検索 and types word into the InputBox, then presses OK in every dialog.</summary>
    Private Sub Search(ByVal word As String)
        ' Holds the dialogs already answered, so a dialog that is still closing on a later tick is
        ' not clicked twice.
        Dim answered As New List(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, _
                Sub()
                    ' Ticks keep firing while a modal dialog runs its own message loop, which is
                    ' what lets this handler reach each dialog.
                    For Each dialog As Form In Application.OpenForms
                        If dialog Is form OrElse answered.Contains(dialog) Then Continue For
                        answered.Add(dialog)
                        dialogs.Add(dialog.Text)
                        ' A dialog with no TextBox skips this loop and is only confirmed.
                        For Each entry In dialog.Controls.OfType(Of TextBox)()
                            entry.Text = word
                        Next
                        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                        ' Only one dialog is handled per tick, because clicking OK closes it and
                        ' changes OpenForms during the loop.
                        Exit For
                    Next
                End Sub
            timer.Start()
            ' The click blocks until the menu handler and all its dialogs have returned, and only
            ' then is the timer disposed.
            form.Menu.MenuItems(0).PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub StartShowsFirstChapter()
        Assert.Equal("第１章  通則", combo.Text)
        Assert.Equal(Chapter("tsuusoku"), box.Text)
    End Sub

    <Fact>
    Public Sub PickingARowShowsItsChapterAndHeadingsKeepTheText()
        combo.SelectedIndex = 9
        Assert.Equal(Chapter("misuizai"), box.Text)
        combo.SelectedIndex = 37
        Assert.Equal(Chapter("insyougizou"), box.Text)
        ' Row 36 loads its own chapter, and rows 16 and 15 are expected to leave that text
        ' unchanged.
        combo.SelectedIndex = 36
        Assert.Equal(Chapter("shiharaiyou"), box.Text)
        combo.SelectedIndex = 16
        Assert.Equal(Chapter("shiharaiyou"), box.Text)
        combo.SelectedIndex = 15
        Assert.Equal(Chapter("shiharaiyou"), box.Text)
        For row As Integer = 0 To combo.Items.Count - 1
            combo.SelectedIndex = row
        Next
        Assert.Equal(Chapter("haki"), box.Text)
    End Sub

    <Fact>
    Public Sub SearchSelectsAWordFromALaterLoadedChapter()
        combo.SelectedIndex = 19
        Search("内乱")
        ' The later chapter is appended after the first one and the match is selected, and the
        ' single dialog means that only the InputBox opened.
        Assert.Equal(Chapter("tsuusoku") & Chapter("nairan"), box.Text)
        Assert.Equal("内乱", box.SelectedText)
        Assert.Equal(1, dialogs.Count)
    End Sub

    <Fact>
    Public Sub SearchStartsAtTheShownChapterAndASecondSearchFindsTheNextMatch()
        combo.SelectedIndex = 4
        combo.SelectedIndex = 3
        Search("章")
        ' Offsets count from the start of the joined text, so the first match lies in kei, after
        ' tsuusoku, and the second lies in kikankeisan, after both.
        Assert.Equal(Chapter("tsuusoku").Length + Chapter("kei").IndexOf("章"), box.SelectionStart)
        Search("章")
        Assert.Equal(Chapter("tsuusoku").Length + Chapter("kei").Length + Chapter("kikankeisan").IndexOf("章"), box.SelectionStart)
    End Sub

    <Fact>
    Public Sub SearchForAWordInNoLoadedChapterSaysSoAndAnEmptyEntryDoesNothing()
        Search("印章")
        ' The InputBox opens first, then a message captioned 検索.
        Assert.Equal(2, dialogs.Count)
        Assert.Equal("検索", dialogs.Last())
        combo.SelectedIndex = 19
        Dim shown As String = box.Text
        dialogs.Clear()
        Search("")
        Assert.Equal(shown, box.Text)
        ' With an empty entry, only the InputBox opens.
        Assert.Equal(1, dialogs.Count)
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        form.Menu.MenuItems(1).PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
