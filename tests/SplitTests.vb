''' <summary>
''' Tests the split tab: Pick chooses the source, settings are made on the form, Start runs the work
''' and waits for Start to be enabled again, and Parts reads back the written part sizes. Cases
''' cover size and count splits, a byte range copy, a blocked part, a file over 2 GB and an empty
''' file.
''' </summary>
Public Class SplitTests
    ''' <summary>Opens the form and picks the source file through the Browse dialog.</summary>
    Function Pick(source As String) As Main
        Dim f = Open()
        Run(AddressOf f.Butslfile.PerformClick, source)
        Assert.Equal(source, f.TBfile.Text)
        Return f
    End Function

    Sub Start(f As Main)
        f.Butstart.PerformClick()
        WaitUntil(Function() f.Butstart.Enabled)
    End Sub

    ''' <summary>
    ''' Collects the sizes of a.RT1.bin, a.RT2.bin and so on, stopping at the first number with no
    ''' file.
    ''' </summary>
    Function Parts(dir As String) As Integer()
        Return Enumerable.Range(1, 99).Select(Function(i) Path.Combine(dir, "a.RT" & i & ".bin")).
            TakeWhile(AddressOf File.Exists).Select(Function(p) CInt(New FileInfo(p).Length)).ToArray()
    End Function

    <Fact>
    Sub SplitBySizeIntoPartsThatJoinBack()
        Dim dir = Scratch(), target = Scratch()
        Dim data = MakeFile(Path.Combine(dir, "a.bin"), 2500)
        Dim f = Pick(Path.Combine(dir, "a.bin"))
        Assert.Equal("2500", f.TBsize.Text)
        Assert.Equal(dir, f.TBdirsplit.Text)
        Assert.True(f.Butstart.Enabled)
        f.FBD.SelectedPath = target
        ' An empty answer, unlike none, accepts the folder dialog at the path set just above.
        Run(AddressOf f.Butsldir.PerformClick, "")
        Assert.Equal(target, f.TBdirsplit.Text)
        f.CBbat.Checked = False
        f.NUDsize.Value = 1000
        ' 2500 bytes at 1000 per part need 3 parts; the label drops fractions, so 1000 bytes show
        ' as 0 KB.
        Assert.Equal(3D, f.NUDcount.Value)
        Assert.Equal("1000 Bytes = 0 KB = 0 MB", f.Lbsize.Text)
        Start(f)
        Assert.Equal({1000, 1000, 500}, Parts(target))
        Dim joined = Enumerable.Range(1, 3).SelectMany(Function(i) File.ReadAllBytes(Path.Combine(target, "a.RT" & i & ".bin")))
        Assert.Equal(data, joined.ToArray())
        Assert.False(File.Exists(Path.Combine(target, "MergeFiles.bat")))

        ' A part that can't be written is reported, and no script is written for the parts.
        Dim blocked = Scratch()
        ' A folder named as part 2 makes writing that part fail.
        Directory.CreateDirectory(Path.Combine(blocked, "a.RT2.bin"))
        f.FBD.SelectedPath = blocked
        Run(AddressOf f.Butsldir.PerformClick, "")
        f.CBbat.Checked = True
        ' Mono's own message box trips the cross-thread check when the split's thread shows it.
        Control.CheckForIllegalCrossThreadCalls = False
        ' With no answer, Run closes each modal form, so the 1 counts the one message shown.
        Assert.Equal(1, Run(Sub() Start(f)))
        Assert.False(File.Exists(Path.Combine(blocked, "MergeFiles.bat")))

        ' A file over 2 GB (sparse, so it takes no room) is taken with its full size.
        Dim big = Path.Combine(dir, "big.bin")
        Using s = File.Create(big) : s.SetLength(3L << 30) : End Using
        Run(AddressOf f.Butslfile.PerformClick, big)
        Assert.Equal("3221225472", f.TBsize.Text)
        f.RBcount.Checked = True
        f.NUDcount.Value = 1
        ' 3221225472 / 1024 = 3145728 KB, and / 1024 again = 3072 MB.
        Assert.Equal("3221225472 Bytes = 3145728 KB = 3072 MB", f.Lbsize.Text)
        File.Delete(big)
        f.Close()
    End Sub

    <Fact>
    Sub SplitByCountCoversTheFileExactlyOnce()
        Dim dir = Scratch()
        MakeFile(Path.Combine(dir, "a.bin"), 10240)
        Dim f = Pick(Path.Combine(dir, "a.bin"))
        f.CBbat.Checked = False
        f.RBkb.Checked = True
        f.RBcount.Checked = True
        f.NUDcount.Value = 7
        ' 10240 bytes over 7 parts is about 1.43 KB each, rounded up to 2 KB; five 2048-byte parts
        ' then cover the file, so only 5 are written.
        Assert.Equal(2D, f.NUDsize.Value)
        Start(f)
        Assert.Equal({2048, 2048, 2048, 2048, 2048}, Parts(dir))
        f.Close()

        Dim dir2 = Scratch()
        MakeFile(Path.Combine(dir2, "a.bin"), 10)
        f = Pick(Path.Combine(dir2, "a.bin"))
        f.RBcount.Checked = True
        f.NUDcount.Value = 7
        Start(f)
        ' 10 bytes over 7 rounds up to 2 bytes each, so 5 parts, which the script joins in order
        ' into a.bin.
        Assert.Equal({2, 2, 2, 2, 2}, Parts(dir2))
        Assert.Equal("COPY /B/Y ""a.RT1.bin""+""a.RT2.bin""+""a.RT3.bin""+""a.RT4.bin""+""a.RT5.bin"" ""a.bin""",
                     File.ReadAllText(Path.Combine(dir2, "MergeFiles.bat")))
        f.Close()
    End Sub

    <Fact>
    Sub CopyOutAByteRangeBySizeOrByEnd()
        Dim dir = Scratch()
        Dim data = MakeFile(Path.Combine(dir, "a.bin"), 3000)
        Dim f = Pick(Path.Combine(dir, "a.bin"))
        f.RBcopy.Checked = True
        f.NUDcopystart.Value = 11
        f.NUDcopysize.Value = 2048
        ' The end is start + size - 1: 11 + 2048 - 1 = 2058, so positions count from 1 and byte 11
        ' is index 10.
        Assert.Equal(2058D, f.NUDcopyend.Value)
        Assert.Equal("Bytes = 2 KB = 0 MB", f.Lbcopysize.Text)
        Start(f)
        Assert.Equal(data.Skip(10).Take(2048), File.ReadAllBytes(Path.Combine(dir, "a_splitted.bin")))

        Dim target = Path.Combine(dir, "range.bin")
        Run(AddressOf f.Butcopyto.PerformClick, target)
        Assert.Equal(target, f.TBcopyto.Text)
        f.RBcopypos.Checked = True
        f.NUDcopyend.Value = 3000
        ' Fixing the end recomputes the size: 3000 - 11 + 1 = 2990, up to the last byte.
        Assert.Equal(2990D, f.NUDcopysize.Value)
        Start(f)
        Assert.Equal(data.Skip(10), File.ReadAllBytes(target))
        f.Close()
    End Sub

    <Fact>
    Sub AnEmptyFileKeepsStartDisabled()
        Dim dir = Scratch()
        MakeFile(Path.Combine(dir, "a.bin"), 0)
        Dim f = Pick(Path.Combine(dir, "a.bin"))
        Assert.False(f.Butstart.Enabled Or f.Psplit.Enabled Or f.Pcopy.Enabled)
        f.Close()
    End Sub
End Class
