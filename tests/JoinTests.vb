''' <summary>
''' Tests the join tab: files come in through the Add dialog or by a drop on the list, rows are read
''' back by file name, and Join answers the save dialog, starts the join and waits for it to end
''' before the output is compared. Program mode takes only numbered parts and sorts them by part
''' number; the other mode keeps any file, duplicates included, in picked order and lets rows move.
''' </summary>
Public Class JoinTests
    ''' <summary>
    ''' Quotes each path and separates them with spaces, so several files fit in one file name box.
    ''' </summary>
    Function Quoted(ParamArray files() As String) As String
        Return String.Join(" ", files.Select(Function(p) """" & p & """"))
    End Function

    ''' <summary>
    ''' Each row becomes its cell texts with folders dropped, joined by "|", e.g. "1|a.RT1.bin|100".
    ''' </summary>
    Function Rows(f As Main) As String()
        Return f.LV.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) Path.GetFileName(s.Text)))).ToArray()
    End Function

    Sub Join(f As Main, target As String)
        Run(AddressOf f.Butjoinsl.PerformClick, target)
        Assert.Equal(target, f.TBjoinsaveto.Text)
        f.Butjoinstart.PerformClick()
        ' Start is disabled while the join runs, so its return to enabled marks the end.
        WaitUntil(Function() f.Butjoinstart.Enabled)
    End Sub

    <Theory, InlineData("a"), InlineData("REPORT2024")>
    Sub ProgramPartsAreListedInPartOrderAndJoinBack(name As String)
        Dim dir = Scratch()
        Dim order = {3, 1, 2}
        Dim parts = order.Select(Function(n) Path.Combine(dir, name & ".RT" & n & ".bin")).ToArray()
        Dim data = order.Select(Function(n, i) MakeFile(parts(i), 100 * n, n)).ToArray()
        Dim f = Open()
        f.TC.SelectedTab = f.TP2
        Run(AddressOf f.Butadd.PerformClick, Quoted(parts))
        ' Picked as parts 3, 1, 2, the rows come out as 1, 2, 3 with sizes 100, 200, 300.
        Assert.Equal({1, 2, 3}.Select(Function(n) n & "|" & name & ".RT" & n & ".bin|" & 100 * n), Rows(f))
        Join(f, Path.Combine(dir, "a.bin"))
        ' data follows the picked order, so data(1), data(2), data(0) hold parts 1, 2, 3.
        Assert.Equal(data(1).Concat(data(2)).Concat(data(0)), File.ReadAllBytes(Path.Combine(dir, "a.bin")))
        f.Close()
    End Sub

    <Fact>
    Sub AnyFilesKeepThePickedOrderAndMoveWithTheirSizes()
        Dim dir = Scratch()
        Dim a = Path.Combine(dir, "a.RT3.bin"), b = Path.Combine(dir, "a_splitted.bin")
        Dim da = MakeFile(a, 3000), db = MakeFile(b, 500, 7)
        Dim f = Open()
        f.TC.SelectedTab = f.TP2
        f.RBjoin2.Checked = True
        Run(AddressOf f.Butadd.PerformClick, Quoted(a, b))
        Assert.Equal({"1|a.RT3.bin|3000", "2|a_splitted.bin|500"}, Rows(f))
        f.LV.Items(1).Selected = True
        f.Butup.PerformClick()
        Assert.Equal({"1|a_splitted.bin|500", "2|a.RT3.bin|3000"}, Rows(f))
        Join(f, Path.Combine(dir, "out.bin"))
        Assert.Equal(db.Concat(da), File.ReadAllBytes(Path.Combine(dir, "out.bin")))
        f.Butdown.PerformClick()
        Assert.Equal({"1|a.RT3.bin|3000", "2|a_splitted.bin|500"}, Rows(f))
        f.Close()
    End Sub

    <Fact>
    Sub DroppedFilesAreAddedAndProgramModeTakesOnlyParts()
        Dim dir = Scratch()
        Dim part = Path.Combine(dir, "a.RT1.bin"), other = Path.Combine(dir, "notes.txt")
        MakeFile(part, 10) : MakeFile(other, 20)
        Dim f = Open()
        f.TC.SelectedTab = f.TP2
        ' OnDragDrop is protected, so reflection calls it on the list to deliver a drop of both
        ' files.
        Dim drop = Sub() GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                       Invoke(f.LV, {New DragEventArgs(New DataObject(DataFormats.FileDrop, {part, other}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        drop()
        Assert.Equal({"1|a.RT1.bin|10"}, Rows(f))
        f.RBjoin2.Checked = True
        drop()
        ' The other mode adds the same part again and takes the text file too.
        Assert.Equal({"1|a.RT1.bin|10", "2|a.RT1.bin|10", "3|notes.txt|20"}, Rows(f))
        f.LV.Items(0).Selected = True : f.LV.Items(2).Selected = True
        f.Butdel.PerformClick()
        ' The remaining middle row keeps its number 2.
        Assert.Equal({"2|a.RT1.bin|10"}, Rows(f))
        f.Close()
    End Sub

    <Fact>
    Sub StartNeedsFilesAndATarget()
        Dim dir = Scratch()
        MakeFile(Path.Combine(dir, "a.RT1.bin"), 10)
        Dim f = Open()
        f.TBjoinsaveto.Text = Path.Combine(dir, "out.bin")
        f.Butjoinstart.PerformClick()
        ' The stop button staying disabled shows that no join began.
        Assert.False(f.Butjoinstop.Enabled)
        Run(AddressOf f.Butadd.PerformClick, Quoted(Path.Combine(dir, "a.RT1.bin")))
        f.TBjoinsaveto.Text = ""
        f.Butjoinstart.PerformClick()
        Assert.False(f.Butjoinstop.Enabled)
        Assert.False(File.Exists(Path.Combine(dir, "out.bin")))
        f.Close()
    End Sub
End Class
