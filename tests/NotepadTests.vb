<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job of ../shared/JOBS.md, then the rules they rest on, through the program's default
''' formNotepad as My.MyApplication opens it. Menu items are clicked after their menu is opened, as
''' a user does; the modal dialogs that a click opens are answered in turn from a Windows Forms
''' timer, and a dialog that no step expects is closed and fails the test.
''' Exit, closing the window, Print, Font, Help and About end the process or only show a dialog:
''' they are checked by running the program.
''' </summary>
Public Class NotepadTests
    Implements IDisposable

    ''' <summary>
    ''' These are the project's default form instances, so each test works on the same formNotepad
    ''' object as long as it stays undisposed, and the constructor must reset whatever the previous
    ''' test left behind.
    ''' </summary>
    Private ReadOnly Forms As Global.Notepad_Master_Collection.My.MyProject.MyForms = Global.Notepad_Master_Collection.My.MyProject.Forms
    Private ReadOnly Notepad As formNotepad = Forms.formNotepad
    Private ReadOnly Box As RichTextBox = Notepad.richNotepad
    ''' <summary>
    ''' Holds one answer per modal dialog, used in the order the dialogs appear, and each one is
    ''' queued before the click that opens its dialog. The click does not return while the dialog is
    ''' modal, so the answer can only be given from the timer.
    ''' </summary>
    Private ReadOnly Steps As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' A dialog stays in Application.OpenForms until it closes, so without this list the tick that
    ''' follows would handle the same dialog a second time.
    ''' </summary>
    Private ReadOnly Answered As New List(Of Form)
    ''' <summary>
    ''' Holds the titles of dialogs that had no queued answer. Dispose checks this list, so such a
    ''' dialog is closed and the test fails there rather than hanging.
    ''' </summary>
    Private ReadOnly Unexpected As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread while a message loop is running, and that
    ''' includes the loop of a modal dialog that is open inside a Click.
    ''' </summary>
    Private WithEvents DialogTimer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Each test gets a fresh folder with a random name, so saved files never clash between tests,
    ''' and Dispose deletes the folder.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Notepad.Show()
        ' An empty SearchString makes Find Next open the find dialog, and NotEdited lets the New
        ' click below clear the text without a save prompt, which no step here answers.
        Notepad.SearchString = ""
        Notepad.IsEdited = formNotepad.MyEdited.NotEdited
        Click("파일", "새로 만들기")
        ' The undo history from earlier tests is dropped, so Undo only reverts what the test
        ' itself typed.
        Box.ClearUndo()
        DialogTimer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DialogTimer.Dispose()
        ' The timer is disposed first, so no tick answers a dialog during cleanup. The folder is
        ' deleted before the asserts, so it goes even when a check fails.
        Directory.Delete(Folder, True)
        Assert.Empty(Unexpected)
        ' A step left in the queue means an expected dialog never appeared.
        Assert.Empty(Steps)
    End Sub

    Private Sub DialogTimer_Tick(sender As Object, e As EventArgs) Handles DialogTimer.Tick
        ' Takes the most recently opened modal form that has not been answered yet. When New runs
        ' after an edit, this is the save prompt first and the file dialog on the next tick.
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso Not Answered.Contains(f))
        If dialog Is Nothing Then Return
        Answered.Add(dialog)
        If Steps.Count > 0 Then
            Steps.Dequeue()(dialog)
        Else
            Unexpected.Add(dialog.Text)
            dialog.Close()
        End If
    End Sub

    ''' <summary>Types a path into a file dialog's name box and accepts it.</summary>
    Private Shared Function FileName(name As String) As Action(Of Form)
        Return Sub(dialog)
                   ' The file name box is the first ComboBox in the dialog with DropDown style.
                   ' Clicking the accept button then closes the dialog with that path.
                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = name
                   CType(dialog.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Clicks a dialog's button, such as the save prompt's Yes or No.</summary>
    Private Shared Function Press(text As String) As Action(Of Form)
        ' Finds the button whose text is exactly this string, so the names passed in must match
        ' the dialog's captions.
        Return Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    Private Function Menu(name As String) As ToolStripMenuItem
        ' Returns the first menu, in menu order, whose text begins with the name. A short name can
        ' therefore match an earlier item that has a longer text.
        Return CType(Notepad.MainMenuStrip.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text.StartsWith(name)), ToolStripMenuItem)
    End Function

    Private Function Item(menuName As String, name As String) As ToolStripMenuItem
        Return CType(Menu(menuName).DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text.StartsWith(name)), ToolStripMenuItem)
    End Function

    ''' <summary>Opens and closes the menu, which sets the items' states.</summary>
    Private Sub OpenMenu(menuName As String)
        Menu(menuName).ShowDropDown()
        Menu(menuName).HideDropDown()
    End Sub

    ''' <summary>Opens the menu and clicks the item.</summary>
    Private Sub Click(menuName As String, name As String)
        OpenMenu(menuName)
        ' The menu is opened first so that Enabled reflects the current text, because PerformClick
        ' raises no Click on a disabled item.
        Item(menuName, name).PerformClick()
    End Sub

    ''' <summary>What a user types goes in at the caret.</summary>
    Private Sub TypeText(text As String)
        ' Setting SelectedText replaces the selection and fires the box's change events just as
        ' typing does, which the edit marker depends on.
        Box.SelectedText = text
    End Sub

    Private Shared Sub Raise(target As Control, handler As String, args As EventArgs)
        ' Calls Control's protected On... method through reflection, so key handlers run without
        ' real keyboard input.
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    <Fact>
    Public Sub Start_OpensTheDefaultFormNotepadAsMainForm()
        Dim app As New Global.Notepad_Master_Collection.My.MyApplication()
        Dim base = GetType(ApplicationServices.WindowsFormsApplicationBase)
        ' Runs only the step that creates the main form, on a MyApplication that is never started,
        ' then reads the protected MainForm.
        base.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.Same(Notepad, base.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
        Assert.Same(Notepad.menuMain, Notepad.MainMenuStrip)
    End Sub

    <Fact>
    Public Sub EditMarker_FirstEditAfterAClearAddsOneStar()
        Click("파일", "새로 만들기")
        TypeText("a")
        Assert.Equal("Notepad Master Collection*", Notepad.Text)
        TypeText("b")
        ' A second edit after the marker is set adds no further star.
        Assert.Equal("Notepad Master Collection*", Notepad.Text)
    End Sub

    <Fact>
    Public Sub EditMarker_CancelledOpenKeepsTheEdit()
        TypeText("a")
        Steps.Enqueue(Press("No"))
        ' No dismisses the save prompt, and Cancel closes the open dialog without loading
        ' anything, so the unsaved edit and its marker must remain.
        Steps.Enqueue(Press("Cancel"))
        Click("파일", "열기")
        TypeText("b")
        Assert.Equal("Notepad Master Collection*", Notepad.Text)
        ' Discards the edit so the test ends with both the queue and the text empty.
        Steps.Enqueue(Press("No"))
        Click("파일", "새로 만들기")
    End Sub

    <Fact>
    Public Sub New_AfterEditSavesOnYesThenClears()
        Dim saved = Path.Combine(Folder, "kept.txt")
        TypeText("draft")
        Steps.Enqueue(Press("Yes"))
        Steps.Enqueue(FileName(saved))
        Click("파일", "새로 만들기")
        Assert.Equal("draft", File.ReadAllText(saved))
        Assert.Equal("", Box.Text)
        Assert.Equal("Notepad Master Collection", Notepad.Text)
        ' After New, CurrentFile goes back to the untitled pattern rather than keeping the path
        ' just saved.
        Assert.Equal("*.txt", Notepad.CurrentFile)
    End Sub

    <Fact>
    Public Sub Open_AfterEditAsksThenLoadsUnmarked()
        Dim opened = Path.Combine(Folder, "open.txt")
        File.WriteAllText(opened, "from" & vbLf & "disk")
        TypeText("unsaved")
        Steps.Enqueue(Press("No"))
        Steps.Enqueue(FileName(opened))
        Click("파일", "열기")
        Assert.Equal("from" & vbLf & "disk", Box.Text)
        ' Loading sets the title to the full path and clears the marker until the next edit.
        Assert.Equal(opened, Notepad.Text)
        TypeText("!")
        Assert.Equal(opened & "*", Notepad.Text)
    End Sub

    <Fact>
    Public Sub Save_UntitledAsksForANameThenOverwrites()
        Dim saved = Path.Combine(Folder, "save.txt")
        TypeText("first")
        Steps.Enqueue(FileName(saved))
        Click("파일", "저장")
        Assert.Equal("first", File.ReadAllText(saved))
        TypeText(" second")
        Assert.Equal(saved & "*", Notepad.Text)
        ' No step is queued here: the second save must reuse CurrentFile, and a file dialog would
        ' be recorded as unexpected.
        Click("파일", "저장")
        Assert.Equal("first second", File.ReadAllText(saved))
        Assert.Equal(saved, Notepad.Text)
    End Sub

    <Fact>
    Public Sub SaveAs_WritesTheChosenFile()
        Dim saved = Path.Combine(Folder, "other.txt")
        TypeText("copy")
        Steps.Enqueue(FileName(saved))
        Click("파일", "다른 이름으로 저장")
        Assert.Equal("copy", File.ReadAllText(saved))
        Assert.Equal(saved, Notepad.Text)
    End Sub

    <Fact>
    Public Sub Undo_UndoesTheLastEdit()
        TypeText("typed")
        Click("편집", "실행 취소")
        Assert.Equal("", Box.Text)
    End Sub

    <Fact>
    Public Sub Cut_MovesTheSelectionToTheClipboard()
        TypeText("hello world")
        Box.Select(0, 6)
        Click("편집", "잘라내기")
        Assert.Equal("hello ", Clipboard.GetText())
        Assert.Equal("world", Box.Text)
    End Sub

    <Fact>
    Public Sub Copy_PutsTheSelectionOnTheClipboard()
        TypeText("hello world")
        Box.Select(6, 5)
        Click("편집", "복사")
        Assert.Equal("world", Clipboard.GetText())
        Assert.Equal("hello world", Box.Text)
    End Sub

    <Fact>
    Public Sub Paste_InsertsAtTheCaret()
        TypeText("world")
        Box.Select(0, 0)
        Clipboard.SetText("hello ")
        Click("편집", "붙여넣기")
        Assert.Equal("hello world", Box.Text)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheSelectionAndKeepsTheCaret()
        TypeText("abcdef")
        Box.Select(2, 2)
        Click("편집", "삭제")
        Assert.Equal("abef", Box.Text)
        Assert.Equal(2, Box.SelectionStart)
    End Sub

    <Fact>
    Public Sub Find_SelectsEachNextMatchAndEscCloses()
        TypeText("one two one two")
        Box.Select(0, 0)
        Click("편집", "찾기")
        Dim search = Forms.formSearch
        Assert.True(search.Visible)
        ' Y is the integer half of the window's top plus its height, and X is left plus 70. For
        ' example, Location (100, 200) with Height 600 gives (170, 400).
        Assert.Equal(New Point(Notepad.Location.X + 70, (Notepad.Location.Y + Notepad.Height) \ 2), search.Location)
        search.textSearch.Text = "two"
        search.buttonSearch.PerformClick()
        ' The search starts at caret 0, so the first "two" is at index 4. Enter searches again
        ' from that match and finds the second one at 12.
        Assert.Equal(4, Box.SelectionStart)
        Raise(search.textSearch, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
        Assert.Equal(12, Box.SelectionStart)
        Assert.Equal("two", Box.SelectedText)
        Raise(search.textSearch, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Escape)))
        Assert.False(search.Visible)
    End Sub

    <Fact>
    Public Sub Find_EmptyTextDisablesTheButtonAndEnterDoesNothing()
        TypeText("abc")
        Box.Select(1, 0)
        Click("편집", "찾기")
        Dim search = Forms.formSearch
        search.textSearch.Text = "b"
        ' Setting a value and then clearing it raises TextChanged with empty text, and that is
        ' what disables the button.
        search.textSearch.Text = ""
        Assert.False(search.buttonSearch.Enabled)
        Raise(search.textSearch, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
        ' Nothing is searched for, so the caret from Select(1, 0) is left unchanged.
        Assert.Equal(1, Box.SelectionStart)
        Assert.Equal(0, Box.SelectionLength)
        search.buttonCancel.PerformClick()
        Assert.False(search.Visible)
    End Sub

    <Fact>
    Public Sub FindNext_RepeatsTheLastSearchFromTheCaret()
        TypeText("ab ab ab")
        Notepad.SearchString = "ab"
        Box.Select(1, 0)
        Click("편집", "다음 찾기")
        ' Searching "ab ab ab" from caret 1 skips the match at 0 and selects the two characters at
        ' 3.
        Assert.Equal(3, Box.SelectionStart)
        Assert.Equal(2, Box.SelectionLength)
    End Sub

    <Fact>
    Public Sub FindNext_BeforeAnySearchOpensTheFindDialog()
        TypeText("ab")
        Click("편집", "다음 찾기")
        Dim search = Forms.formSearch
        Assert.True(search.Visible)
        search.Close()
    End Sub

    <Fact>
    Public Sub SelectAll_SelectsTheWholeText()
        TypeText("whole text")
        Box.Select(2, 0)
        Click("편집", "모두 선택")
        Assert.Equal("whole text", Box.SelectedText)
    End Sub

    <Fact>
    Public Sub TimeDate_AppendsAtTheEnd()
        TypeText("note")
        Box.Select(0, 0)
        Click("편집", "시간/날짜")
        Assert.StartsWith("note", Box.Text)
        ' The date is appended after a space at the end of the text, even though the caret is at
        ' 0, and it is formatted with the current culture.
        Assert.EndsWith(" " & CStr(Today), Box.Text)
    End Sub

    <Fact>
    Public Sub WordWrap_TogglesWrapping()
        Assert.True(Box.WordWrap)
        Click("서식", "자동 줄 바꿈")
        Assert.False(Box.WordWrap)
        Click("서식", "자동 줄 바꿈")
        Assert.True(Box.WordWrap)
    End Sub

    <Fact>
    Public Sub MenuStates_FollowTextSelectionAndUndo()
        Clipboard.SetText("clip")
        ' A Ctrl key-down on an empty box updates the Edit items. Only Paste stays enabled,
        ' because the clipboard holds text.
        Raise(Box, "OnKeyDown", New KeyEventArgs(Keys.ControlKey Or Keys.Control))
        For Each name In {"잘라내기", "복사", "삭제", "찾기", "다음 찾기", "바꾸기", "이동"}
            Assert.False(Item("편집", name).Enabled, name)
        Next
        Assert.True(Item("편집", "붙여넣기").Enabled)
        TypeText("abc")
        Box.Select(0, 1)
        OpenMenu("편집")
        For Each name In {"실행 취소", "잘라내기", "복사", "삭제", "찾기", "다음 찾기"}
            Assert.True(Item("편집", name).Enabled, name)
        Next
        ' Replace remains disabled even with text selected, as do Page Setup and Status Bar below.
        Assert.False(Item("편집", "바꾸기").Enabled)
        OpenMenu("파일")
        Assert.False(Item("파일", "페이지 설정").Enabled)
        OpenMenu("보기")
        Assert.False(Item("보기", "상태 표시줄").Enabled)
    End Sub

    <Fact>
    Public Sub Resize_TextBoxFillsBelowTheMenu()
        Notepad.ClientSize = New Size(500, 300)
        ' The box takes the whole client width and the height below its Top. With a Top of 24, a
        ' 500 by 300 client area gives 500 by 276.
        Assert.Equal(New Size(500, 300 - Box.Top), Box.Size)
        Notepad.ClientSize = New Size(784, 562)
        Assert.Equal(New Size(784, 562 - Box.Top), Box.Size)
    End Sub
End Class
