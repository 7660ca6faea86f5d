Imports System.Reflection
Imports AddIns.landezo.net

' The file list of the running transcoder: adding (the dialog's routine, quick add, drag and drop), removing,
' clearing, selecting, moving, and the audio info window.
Public Class FileListTests
    ''' <summary>
    ''' Reads each grid row's cFile in row order and returns its Name. Checks on moves and removal
    ''' compare this order directly, while checks on adding sort it first, because
    ''' Directory.GetFiles gives no fixed order.
    ''' </summary>
    Private Shared Function Names(ByVal f As main) As String()
        Return Enumerable.Range(0, f.gridFiles.RowCount).Select(Function(i) CType(f.gridFiles.GetRow(i), cFile).Name).ToArray()
    End Function

    <Fact>
    Public Sub AddByDialogsRoutineQuickAddAndDropFillTheList()
        ' When RanInProgram returns True, the body has already run in the child program, so it
        ' must not run again here.
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        MakeAudio(Path.Combine(dir, "a.wav"))
        MakeAudio(Path.Combine(dir, "b.mp3"))
        ' The text file sits beside the two tones, so three files go into AddFile but only two
        ' names may come out.
        File.WriteAllText(Path.Combine(dir, "notes.txt"), "no audio")
        ' The files the dialog returns go one by one through AddFile, which drops what is no audio.
        For Each picked In Directory.GetFiles(dir)
            f.AddFile(picked)
        Next
        Assert.Equal({"a.wav", "b.mp3"}, Names(f).OrderBy(Function(n) n))

        Click(f._btnClearList)
        Assert.Equal(0, f.gridFiles.RowCount)
        My.Settings.LastInputDir = dir
        ' Quick add reads its folder from LastInputDir, so that setting must be written first; the
        ' result matches the dialog path, notes.txt included.
        Click(f._btnAddQuick)
        Assert.Equal({"a.wav", "b.mp3"}, Names(f).OrderBy(Function(n) n))

        ' The drop carries only b.mp3, which is already listed.
        Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {Path.Combine(dir, "b.mp3")}), 0, 10, 10, DragDropEffects.All, DragDropEffects.None)
        ' OnDragEnter is protected, so it is called by reflection; it has to set an Effect other
        ' than None, or a real drop would be refused.
        GetType(Control).GetMethod("OnDragEnter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.gridTagger, {drop})
        Assert.NotEqual(DragDropEffects.None, drop.Effect)
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.gridTagger, {drop})
        ' Three rows show that a path already in the list is added again, and at the end, not
        ' refused.
        Assert.Equal(3, f.gridFiles.RowCount)
        Assert.Equal("b.mp3", Names(f)(2))
    End Sub

    <Fact>
    Public Sub RemoveSelectAndMoveRows()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        For Each n In {"1.wav", "2.mp3", "3.mp3", "4.wav"}
            f.AddFile(MakeAudio(Path.Combine(dir, n)))
        Next
        Click(f._btnSelectAll)
        Assert.Equal(4, f.gridFiles.SelectedRowsCount)
        Click(f._btnSelectNone)
        Assert.Equal(0, f.gridFiles.SelectedRowsCount)
        f.mnuSelectAll.PerformClick()
        Assert.Equal(4, f.gridFiles.SelectedRowsCount)

        ' Selects row 1 (2.mp3); moving it up puts it at row 0, and the selection follows it
        ' there.
        SelectOnly(f, 1)
        Click(f._fiUp)
        Assert.Equal({"2.mp3", "1.wav", "3.mp3", "4.wav"}, Names(f))
        Assert.Equal({0}, f.gridFiles.GetSelectedRows())
        ' At the top, up swaps with the last row; at the bottom, down swaps with the first.
        Click(f._fiUp)
        Assert.Equal({"4.wav", "1.wav", "3.mp3", "2.mp3"}, Names(f))
        ' The selection followed 2.mp3 to row 3. Down from the bottom swaps rows 3 and 0: 4,1,3,2
        ' becomes 2,1,3,4, with row 0 selected.
        Click(f._fiDown)
        Assert.Equal({"2.mp3", "1.wav", "3.mp3", "4.wav"}, Names(f))
        Assert.Equal({0}, f.gridFiles.GetSelectedRows())

        SelectOnly(f, 1, 2)
        ' Rows 1 and 2 (1.wav, 3.mp3) go together, leaving 2.mp3 and 4.wav.
        Click(f._btnRemove)
        Assert.Equal({"2.mp3", "4.wav"}, Names(f))
        Click(f._btnClearList)
        Assert.Equal(0, f.gridFiles.RowCount)
        ' Moving with nothing selected only asks for a selection.
        Click(f._fiDown)
        ' Comparing with GetLanString keeps this check independent of the current language.
        Assert.Equal(f.GetLanString("_SelectFilesFirst"), f._lblStatus.Caption)
    End Sub

    <Fact>
    Public Sub AudioInfoWindowShowsTheFirstSelectedFile()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        f.AddFile(MakeAudio(Path.Combine(dir, "a.wav"), 2))
        f.AddFile(MakeAudio(Path.Combine(dir, "b.mp3"), 1, "Beta"))
        ' No rows are passed, so the selection is cleared.
        SelectOnly(f)
        Click(f._fiInfo)
        ' The English text holds because each run gets a new HOME and starts with first-start
        ' settings.
        Assert.Equal("Select file(s) first.", f._lblStatus.Caption)
        Assert.Empty(Application.OpenForms.OfType(Of audioInfo)())

        SelectOnly(f, 1)
        Click(f._fiInfo)
        Dim info = Application.OpenForms.OfType(Of audioInfo)().Single()
        ' Finds the single item whose first column is n and returns its second column; Single
        ' throws if the name is missing or doubled.
        Dim entry = Function(lv As ListView, n As String) lv.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = n).SubItems(1).Text
        ' 44100 and 2 come from MakeAudio's -ar 44100 -ac 2, and Beta is row 1's title, so the
        ' data is from b.mp3.
        Assert.Equal("44100", entry(info.lvFileInfo, "Sample Rate"))
        Assert.Equal("2", entry(info.lvFileInfo, "Channels"))
        Assert.Equal("Beta", entry(info.lvTag, "Title"))
        ' Closing keeps the window out of OpenForms for later tests in the same program.
        info.btnClose.PerformClick()
    End Sub
End Class
