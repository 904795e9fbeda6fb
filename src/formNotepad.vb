Public Class formNotepad

    '변수
    Public NotepadSize As Size '노트패드 사이즈
    Public SearchString As String = ""  '찾기 문자열
    ''' <summary>
    ''' "*.txt" means the document has no file yet; the Save handler tests for this exact string,
    ''' and both file dialogs start with it as the file name.
    ''' </summary>
    Public CurrentFile As String = "*.txt"  '현재 파일
    ''' <summary>
    ''' NotEdited and Edited track unsaved changes; OpenFile means the next text change comes from
    ''' the program, not the user.
    ''' </summary>
    Public IsEdited As MyEdited = MyEdited.NotEdited    '편집 여부

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Resize, AddressOf formNotepad_Resize
    End Sub

    ''' <summary>
    ''' 창 크기 변경시 메뉴 아래의 영역을 텍스트박스로 채움
    ''' </summary>
    Private Sub formNotepad_Resize(sender As Object, e As EventArgs)
        NotepadSize = New Size(Me.ClientSize.Width, Me.ClientSize.Height - richNotepad.Top)
        richNotepad.Size = NotepadSize
    End Sub

    ''' <summary>
    ''' 메뉴(/편집)를 여는 경우 해당 메뉴 사용 가능여부 체크 이벤트
    ''' </summary>
    Private Sub 파일FToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles 파일FToolStripMenuItem.DropDownOpening
        ' Items are enabled just before the drop-down shows, so each one reflects the current
        ' selection, clipboard and undo state.
        MyEnabled()
    End Sub

    ''' <summary>
    ''' 새로 만들기(N) 메뉴 클릭시
    ''' </summary>
    Private Sub 새로만들기NToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 새로만들기NToolStripMenuItem.Click
        '편집되었는지 확인한다.
        If IsEdited = MyEdited.Edited Then
            If MessageBox.Show("변경 내용을 저장하시겠습니까?", "노트패드", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' MyOtherSave always shows the Save As dialog, even when the document already has
                ' a file name.
                MyOtherSave()
            End If
        End If

        ' Set before clearing the box so the TextChanged raised by the clear is absorbed instead
        ' of adding "*" to the fresh title.
        IsEdited = MyEdited.OpenFile

        Me.Text = "Notepad Master Collection"
        ' Back to the untitled marker so the next Save asks for a file name.
        CurrentFile = "*.txt"
        richNotepad.Text = ""
        ' Clearing a box that is already empty raises no TextChanged, so the state is reset here too.
        IsEdited = MyEdited.NotEdited
    End Sub

    ''' <summary>
    ''' 열기(O) 메뉴 클릭시
    ''' </summary>
    Private Sub 열기OToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 열기OToolStripMenuItem.Click
        '편집되었는지 확인한다.
        If IsEdited = MyEdited.Edited Then
            If MessageBox.Show("변경 내용을 저장하시겠습니까?", "노트패드", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                MyOtherSave()
            End If
        End If

        '파일 오픈 변수 선언
        Dim myOpenFile As New OpenFileDialog

        '파일 형식 설정
        myOpenFile.Filter = "텍스트 문서(*.txt)|*.txt|모든 파일 (*.*)|*.*"

        '현재 파일로 설정
        myOpenFile.FileName = CurrentFile

        '파일 선택 확인(취소를 누르면 Cancel)
        If myOpenFile.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            '파일 이름 변수에 저장
            CurrentFile = myOpenFile.FileName

            '제목줄에 경로 표시
            Me.Text = CurrentFile

            '파일 읽기 변수 선언
            Dim myReadFile As System.IO.TextReader

            '파일 열기 이벤트
            myReadFile = New System.IO.StreamReader(CurrentFile, System.Text.Encoding.Default)

            ' Set just before the file is read, so filling the box from the file does not count as an
            ' edit and a cancelled dialog leaves the state as it was.
            IsEdited = MyEdited.OpenFile

            '메모장에 읽은 문자열 대입
            richNotepad.Text = myReadFile.ReadToEnd()
            ' Text equal to the box's raises no TextChanged, so the state is reset here too.
            IsEdited = MyEdited.NotEdited

            '파일 닫기
            myReadFile.Close()
        End If
    End Sub

    ''' <summary>
    ''' 저장(S) 메뉴 클릭시
    ''' </summary>
    Private Sub 저장SToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 저장SToolStripMenuItem.Click
        ' An untitled document has no path to write to, so Save falls back to the Save As dialog.
        If CurrentFile <> "*.txt" Then
            '파일 쓰기 변수 선언
            Dim myWriteFile As System.IO.TextWriter

            '파일 열기 이벤트
            myWriteFile = New System.IO.StreamWriter(CurrentFile, False, System.Text.Encoding.Default)

            '파일 쓰기(덮어쓰기)
            myWriteFile.Write(richNotepad.Text)

            '파일 닫기
            myWriteFile.Close()

            '편집 상태 저장됨으로 변경
            IsEdited = MyEdited.NotEdited

            '제목줄에 경로 표시
            Me.Text = CurrentFile
        Else
            MyOtherSave()
        End If
    End Sub

    ''' <summary>
    ''' 다른 이름으로 저장(A) 메뉴 클릭시
    ''' </summary>
    Private Sub 다른이름으로저장AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 다른이름으로저장AToolStripMenuItem.Click
        MyOtherSave()
    End Sub

    Private Sub 페이지설정SToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 페이지설정SToolStripMenuItem.Click

    End Sub

    Private Sub 인쇄PToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 인쇄PToolStripMenuItem.Click
        '변수 선언
        Dim myPrint As New PrintDialog

        '인쇄 확인 창 열기
        myPrint.ShowDialog()
    End Sub

    '메모장 종료
    Private Sub 끝내기XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 끝내기XToolStripMenuItem.Click
        '편집되었는지 확인한다.
        If IsEdited = MyEdited.Edited Then
            If MessageBox.Show("변경 내용을 저장하시겠습니까?", "노트패드", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                MyOtherSave()
            End If
        End If

        End
    End Sub

    ''' <summary>
    ''' 메뉴(/편집)를 여는 경우 해당 메뉴 사용 가능여부 체크 이벤트
    ''' </summary>
    Private Sub 편집EToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles 편집EToolStripMenuItem.DropDownOpening
        MyEnabled()
    End Sub

    ''' <summary>
    ''' 실행취소(U) 메뉴 클릭
    ''' </summary>
    Private Sub 실행취소UToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 실행취소UToolStripMenuItem.Click
        '실행 취소
        richNotepad.Undo()
    End Sub

    ''' <summary>
    ''' 잘라내기(T) 메뉴 클릭
    ''' </summary>
    Private Sub 잘라내기TToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 잘라내기TToolStripMenuItem.Click
        '잘라내기
        richNotepad.Cut()
    End Sub

    ''' <summary>
    ''' 복사(C) 메뉴 클릭
    ''' </summary>
    Private Sub 복사CToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 복사CToolStripMenuItem.Click
        '복사
        richNotepad.Copy()
    End Sub

    ''' <summary>
    ''' 붙여넣기(P) 메뉴 클릭
    ''' </summary>
    Private Sub 붙여넣기PToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 붙여넣기PToolStripMenuItem.Click
        '붙여넣기
        richNotepad.Paste()
    End Sub

    ''' <summary>
    ''' 삭제(L) 메뉴 클릭
    ''' </summary>
    Private Sub 삭제LToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제LToolStripMenuItem.Click
        '선택 영역 위치
        Dim SelectionStart As Integer = richNotepad.SelectionStart

        '문자열 삭제
        richNotepad.Text = richNotepad.Text.Remove(SelectionStart, richNotepad.SelectedText.Length)
        ' Replacing Text moves the caret to the start, so it is put back where the deleted
        ' selection began.
        richNotepad.SelectionStart = SelectionStart
    End Sub

    ''' <summary>
    ''' 찾기(F) 메뉴 클릭시
    ''' </summary>
    Private Sub 찾기FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 찾기FToolStripMenuItem.Click
        formSearch.Show()
        ' Integer division halves the sum of the top edge and the height, e.g. Y = 100 and Height
        ' = 600 give 350; X sits 70 pixels right of the form's left edge.
        formSearch.Location = New Point(Me.Location.X + 70, (Me.Location.Y + Me.Height) \ 2)
    End Sub

    ''' <summary>
    ''' 다음 찾기(N) 메뉴 클릭
    ''' </summary>
    Private Sub 다음찾기NToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 다음찾기NToolStripMenuItem.Click
        ' With nothing searched yet, F3 opens the find dialog instead of searching.
        If SearchString <> "" Then
            formSearch.textSearch.Text = SearchString
            formSearch.MySearch()
        Else
            formSearch.Show()
            formSearch.Location = New Point(Me.Location.X + 70, (Me.Location.Y + Me.Height) \ 2)
            formSearch.textSearch.Text = SearchString
        End If
    End Sub

    ''' <summary>
    ''' 바꾸기(R) 메뉴 클릭
    ''' 안써도 되겠죠.....
    ''' </summary>
    Private Sub 바꾸기RToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 바꾸기RToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' 이동(G) 메뉴 클릭
    ''' 줄 이동 기능......
    ''' </summary>
    Private Sub 이동GToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 이동GToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' 모두 선택(A) 메뉴 클릭
    ''' </summary>
    Private Sub 모두선택AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 모두선택AToolStripMenuItem.Click
        richNotepad.SelectAll()
    End Sub

    ''' <summary>
    ''' 시간/날짜(D) 메뉴 클릭시
    ''' </summary>
    Private Sub 시간날짜DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 시간날짜DToolStripMenuItem.Click
        ' AppendText adds the time and date at the end of the text, wherever the caret is.
        richNotepad.AppendText(TimeOfDay() & " " & Today())
    End Sub

    ''' <summary>
    ''' 서식(O) 메뉴 클릭시
    ''' </summary>
    Private Sub 서식OToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles 서식OToolStripMenuItem.DropDownOpening
        MyEnabled()
    End Sub

    ''' <summary>
    ''' 자동 줄바꿈(W) 체크 변화
    ''' </summary>
    Private Sub 자동줄바꿈WToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles 자동줄바꿈WToolStripMenuItem.CheckedChanged
        ' CheckOnClick toggles the item itself; this only copies the new state to the box, which
        ' starts wrapped because the item starts checked.
        richNotepad.WordWrap = 자동줄바꿈WToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' 글꼴(F) 메뉴 클릭시
    ''' </summary>
    Private Sub 글꼴FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 글꼴FToolStripMenuItem.Click
        Dim myFontDialog As New FontDialog

        ' The dialog opens on the box's current font and colour.
        myFontDialog.Font = richNotepad.Font
        myFontDialog.Color = richNotepad.ForeColor
        myFontDialog.ShowDialog()
        richNotepad.Font = myFontDialog.Font
        richNotepad.ForeColor = myFontDialog.Color
    End Sub

    ''' <summary>
    ''' 보기(V) 메뉴 클릭시
    ''' </summary>
    Private Sub 보기VToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles 보기VToolStripMenuItem.DropDownOpening
        MyEnabled()
    End Sub

    Private Sub 상태표시줄SToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 상태표시줄SToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' 도움말(H) 메뉴 클릭시
    ''' </summary>
    Private Sub 도움말HToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles 도움말HToolStripMenuItem.DropDownOpening
        MyEnabled()
    End Sub

    ''' <summary>
    ''' 도움말 보기(H) 메뉴 클릭시
    ''' </summary>
    Private Sub 도움말보기HToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 도움말보기HToolStripMenuItem.Click
        '변수 선언
        Dim MyHxHelpPane As HelpPane.HxHelpPane
        ' This CLSID names the COM help pane class that is created by late binding below.
        Dim GuidMain As New Guid("8CEC58E7-07A1-11D9-B15E-000D56BFE6EE")  '도움말 GUID 

        '도움말 열기(윈도우에서)
        MyHxHelpPane = Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(GuidMain))
        MyHxHelpPane.DisplayTask("mshelp://windows/?id=5d18d5fb-e737-4a73-b6cc-dccc63720231")
    End Sub

    ''' <summary>
    ''' 메모장 정보(A) 메뉴 클릭시
    ''' </summary>
    Private Sub 메모장정보ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 메모장정보ToolStripMenuItem.Click
        MessageBox.Show("FenveTo Fendemex" & vbCrLf & "버전 1.0 (빌드 0000: Service Pack 0)" & vbCrLf & "Copyright ⓒ 2014 FenveTo Corporation. All rights reserved." & vbCrLf & vbCrLf & "Fendemex Zero Ultmate K 운영 체제 및 해당 사용자 인터페이스는 미국, 대한민국 및 기타 여러 나라에서 상표 및 출원 중인 다른 지적 재산권이나 기존 지적 재산권에 의해 보호됩니다." & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "이 제품은 FenveTo 소프트웨어 사용 조건에 따라 다음 사용자가 사용할 수 있습니다." & vbCrLf & vbTab & My.User.Name, "메모장 정보", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' textBox 내용 변경시 제목에 "*"추가
    ''' </summary>
    Private Sub richNotepad_TextChanged(sender As Object, e As EventArgs) Handles richNotepad.TextChanged
        ' A load or clear sets OpenFile first, so the TextChanged it raises only resets the state
        ' to NotEdited instead of marking the document changed.
        If IsEdited = MyEdited.OpenFile Then
            IsEdited = MyEdited.NotEdited
        ElseIf IsEdited <> MyEdited.Edited Then
            ' Only the first edit after a load or save reaches here, so the title gets a single
            ' "*" however many edits follow.
            IsEdited = MyEdited.Edited
            '제목 변경
            Me.Text = Me.Text & "*"
        End If
    End Sub

    ''' <summary>
    ''' 키보드 Ctrl 누를때 단축키가 참조하는 메뉴의 사용여부 체크 이벤트
    ''' </summary>
    Private Sub richNotepad_KeyDown(sender As Object, e As KeyEventArgs) Handles richNotepad.KeyDown
        ' A disabled menu item ignores its shortcut key, so the enabled states are refreshed as
        ' soon as Ctrl goes down, before the letter key of a shortcut such as Ctrl+X arrives.
        If e.KeyCode = Keys.ControlKey Then
            MyEnabled()
        End If
    End Sub

    '메모장 종료
    Private Sub formNotepad_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        '편집되었는지 확인한다.
        If IsEdited = MyEdited.Edited Then
            If MessageBox.Show("변경 내용을 저장하시겠습니까?", "노트패드", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                MyOtherSave()
            End If
        End If

        End
    End Sub

    ''' <summary>
    ''' 파일 형식이 *.txt 가 아닌 사용자 정의 파일 저장 서브루틴
    ''' </summary>
    Public Sub MyOtherSave()
        '파일 저장 변수 선언
        Dim myFileSave As New SaveFileDialog

        '파일 형식 설정
        myFileSave.Filter = "텍스트 문서(*.txt)|*.txt|모든 파일 (*.*)|*.*"

        '현재 파일로 설정
        myFileSave.FileName = CurrentFile

        '파일 선택 확인(취소를 누르면 Cancel)
        If myFileSave.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            '파일 이름 변수에 저장
            CurrentFile = myFileSave.FileName

            '제목줄에 경로 표시
            Me.Text = CurrentFile

            '파일 쓰기 변수 선언
            Dim myWriteFile As System.IO.TextWriter

            '파일 열기 이벤트
            myWriteFile = New System.IO.StreamWriter(CurrentFile, False, System.Text.Encoding.Default)

            '파일 쓰기(덮어쓰기)
            myWriteFile.Write(richNotepad.Text)

            '파일 닫기
            myWriteFile.Close()

            '편집 상태 저장됨으로 변경
            IsEdited = MyEdited.NotEdited
        End If
    End Sub

    ''' <summary>
    ''' 메뉴 저장/복사/잘라내기/복제 중 사용 불가능으로 설정한 것을 제외하고 
    ''' </summary>
    Public Sub MyEnabled()
        새로만들기NToolStripMenuItem.Enabled = True
        열기OToolStripMenuItem.Enabled = True
        저장SToolStripMenuItem.Enabled = True
        다른이름으로저장AToolStripMenuItem.Enabled = True
        페이지설정SToolStripMenuItem.Enabled = False
        인쇄PToolStripMenuItem.Enabled = True
        끝내기XToolStripMenuItem.Enabled = True
        실행취소UToolStripMenuItem.Enabled = richNotepad.CanUndo
        잘라내기TToolStripMenuItem.Enabled = richNotepad.SelectedText <> ""
        복사CToolStripMenuItem.Enabled = richNotepad.SelectedText <> ""
        붙여넣기PToolStripMenuItem.Enabled = richNotepad.CanPaste(DataFormats.GetFormat(DataFormats.Text))
        삭제LToolStripMenuItem.Enabled = richNotepad.SelectedText <> ""
        찾기FToolStripMenuItem.Enabled = richNotepad.Text <> ""
        다음찾기NToolStripMenuItem.Enabled = richNotepad.Text <> ""
        바꾸기RToolStripMenuItem.Enabled = False
        이동GToolStripMenuItem.Enabled = False
        모두선택AToolStripMenuItem.Enabled = True
        시간날짜DToolStripMenuItem.Enabled = True
        자동줄바꿈WToolStripMenuItem.Enabled = True
        글꼴FToolStripMenuItem.Enabled = True
        상태표시줄SToolStripMenuItem.Enabled = False
        도움말보기HToolStripMenuItem.Enabled = True
        메모장정보ToolStripMenuItem.Enabled = True
    End Sub

    '편집한 상태값
    Public Enum MyEdited
        NotEdited = &H0
        Edited = &H1
        ''' <summary>
        ''' Used up by richNotepad_TextChanged: the next handled text change turns it into
        ''' NotEdited.
        ''' </summary>
        OpenFile = &H2
    End Enum
End Class
