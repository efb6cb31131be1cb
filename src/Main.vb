' Splits a file into numbered parts, copies an inclusive byte range out of it, or joins a list of
' files into one, all from one Windows Forms window. Choosing a source file stores its length in
' the shared field total, and the bound routines then clamp the numeric controls to it so that
' size, count, start and end stay consistent. The start buttons hand the work to the background
' threads startsplit, startcopy and startjoin, which read control values directly and post
' progress-bar and button updates back with BeginInvoke. Parts are named name.RTn.ext, the pattern
' that the join list's file picker and drop handler look for. At load, control texts may be
' replaced from a language file.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Microsoft.Win32

Public Class Main
    ''' <summary>
    ''' Length in bytes of the chosen source file, or zero when the file is empty. Every bound, part
    ''' count and last-part size is derived from it, and the worker threads read it too.
    ''' </summary>
    Dim total As Long
    ''' <summary>
    ''' Filled with Replace on the literal placeholders rather than with String.Format; detectlbsize
    ''' supplies bytes, KB and MB.
    ''' </summary>
    Dim lbsizeformat As String = "{0} Bytes = {1} KB = {2} MB"
    Dim lbcopysizeformat As String = "Bytes = {0} KB = {1} MB"
    ''' <summary>
    ''' Kept as fields so that the stop buttons can abort the running worker; each stays Nothing
    ''' until its first start.
    ''' </summary>
    Dim threadsplit As Thread = Nothing
    Dim threadcopy As Thread = Nothing
    Dim threadjoin As Thread = Nothing
    ''' <summary>
    ''' Win32 call; passing -1 for both limits asks the system to trim the process working set,
    ''' which is done once at load.
    ''' </summary>
    Private Declare Auto Function SetProcessWorkingSetSize Lib "kernel32.dll" ( _
 ByVal procHandle As IntPtr, ByVal min As Integer, ByVal max As Integer) _
 As Boolean
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Calls the parameterless wrapper below, which in turn calls this declaration with three
        ' arguments.
        SetProcessWorkingSetSize()
        Me.Icon = My.Resources.FileSplitter
        ' The texts built into the form are used as they are for the default language. Any other
        ' language reads them from Language\<name>.txt beside the executable, and a failed read
        ' only shows its message.
        If language = "Việt Nam" Then
        Else
            Try
                loadlanguage()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Butslfile_Click(sender As Object, e As EventArgs) Handles Butslfile.Click
        OFD.Multiselect = False
        OFD.Filter = ""
        If OFD.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            TBfile.Text = OFD.FileName
            Dim s As String = TBfile.Text
            Dim extension As String
            Dim directory As String

            If IO.File.Exists(s) Then
                TBsize.Text = My.Computer.FileSystem.GetFileInfo(s).Length
            End If

            extension = Path.GetExtension(s)
            directory = Path.GetDirectoryName(s)

            ' Proposes a copy target next to the source, e.g. C:\d\a.zip gives
            ' C:\d\a_splitted.zip, and defaults the split folder to the source folder.
            TBcopyto.Text = directory & "\" & Path.GetFileNameWithoutExtension(s) & "_splitted" & extension
            TBdirsplit.Text = directory
            If TBsize.Text = "" Then
                total = 0
            Else
                total = TBsize.Text
            End If
            ' An empty file disables both panels and Start, because the bound routines set
            ' minimums of 1, which a maximum of 0 could not hold.
            If total = 0 Then
                Psplit.Enabled = False : Pcopy.Enabled = False : Butstart.Enabled = False
            Else
                Psplit.Enabled = True : Pcopy.Enabled = True : Butstart.Enabled = True
                detectsplitbounds()
                detectcopybounds()
            End If
        End If
    End Sub

    Private Sub RBsplit_CheckedChanged(sender As Object, e As EventArgs) Handles RBsplit.CheckedChanged
        ' The two panels overlap, and the radio button only decides which one is on top;
        ' Butstart_Click checks RBcopy to pick the mode.
        If RBsplit.Checked Then Psplit.BringToFront()
    End Sub
    Private Sub RBcopy_CheckedChanged(sender As Object, e As EventArgs) Handles RBcopy.CheckedChanged
        If RBcopy.Checked Then Pcopy.BringToFront()
    End Sub

    Private Sub Butsldir_Click(sender As Object, e As EventArgs) Handles Butsldir.Click
        If FBD.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            TBdirsplit.Text = FBD.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Bounds are set in bytes, then rescaled to the unit already chosen. The unit radio buttons
    ''' rescale the maxima whenever KB or MB is chosen.
    ''' </summary>
    Sub detectsplitbounds()
        NUDsize.Maximum = total : NUDcount.Maximum = total
        NUDsize.Minimum = 1 : NUDcount.Minimum = 1
        ' Each handler acts only when its own button is checked, so calling both applies just the
        ' current unit; for bytes, the lines above already hold.
        RBkb_CheckedChanged(Nothing, Nothing) : RBmb_CheckedChanged(Nothing, Nothing)
    End Sub
    Private Sub NUDsize_ValueChanged(sender As Object, e As EventArgs) Handles NUDsize.ValueChanged
        ' Only the enabled box drives the other, which stops the two handlers from feeding each
        ' other. Example: total 10,000 bytes with a size of 3,000 gives ceil(3.33) = 4 parts.
        If NUDsize.Enabled Then
            If RBbyte.Checked Then
                NUDcount.Value = Math.Ceiling(total / NUDsize.Value)
            ElseIf RBkb.Checked Then
                NUDcount.Value = Math.Ceiling(total / NUDsize.Value / 1024)
            Else
                NUDcount.Value = Math.Ceiling(total / NUDsize.Value / 1024 / 1024)
            End If
        End If
        ' Runs even when the size was written by NUDcount_ValueChanged, so the label follows
        ' either input.
        detectlbsize()
    End Sub
    Private Sub RBsize_CheckedChanged(sender As Object, e As EventArgs) Handles RBsize.CheckedChanged
        ' Exactly one of size or count is editable, and that choice decides which ValueChanged
        ' handler recomputes.
        NUDsize.Enabled = RBsize.Checked : NUDcount.Enabled = Not RBsize.Checked
    End Sub
    Private Sub RBbyte_CheckedChanged(sender As Object, e As EventArgs) Handles RBbyte.CheckedChanged
        ' Back in bytes, both maxima return to total; the control clamps a current value that lies
        ' above a new, lower maximum.
        If RBbyte.Checked Then NUDsize.Maximum = total : NUDcount.Maximum = total
    End Sub
    Private Sub RBkb_CheckedChanged(sender As Object, e As EventArgs) Handles RBkb.CheckedChanged
        ' Example: total 1,500,000 gives ceil(1464.8) = 1465 KB as the upper bound for both size
        ' and count.
        If RBkb.Checked Then NUDsize.Maximum = Math.Ceiling(total / 1024) : NUDcount.Maximum = NUDsize.Maximum
    End Sub
    Private Sub RBmb_CheckedChanged(sender As Object, e As EventArgs) Handles RBmb.CheckedChanged
        If RBmb.Checked Then NUDsize.Maximum = Math.Ceiling(total / 1024 / 1024) : NUDcount.Maximum = NUDsize.Maximum
    End Sub
    Private Sub NUDcount_ValueChanged(sender As Object, e As EventArgs) Handles NUDcount.ValueChanged
        ' This mirrors NUDsize_ValueChanged. The part size is rounded up, so the split may need
        ' fewer parts of that size than the count typed to cover the whole file.
        If NUDcount.Enabled Then
            If RBbyte.Checked Then
                NUDsize.Value = Math.Ceiling(total / NUDcount.Value)
            ElseIf RBkb.Checked Then
                ' Example: total 10,000 and count 6 gives ceil(1.63) = 2 KB, that is 2,048 bytes,
                ' so startsplit writes ceil(10,000 / 2,048) = 5 parts.
                NUDsize.Value = Math.Ceiling(total / NUDcount.Value / 1024)
            Else
                NUDsize.Value = Math.Ceiling(total / NUDcount.Value / 1024 / 1024)
            End If
        End If
    End Sub
    Sub detectlbsize()
        Dim sizebyte As Long
        Dim sizekb As Long
        Dim sizemb As Long
        ' Smaller units use integer division and so truncate, e.g. 1,500 bytes shows 1 KB and 0
        ' MB; larger units are multiplied exactly.
        If RBbyte.Checked Then
            sizebyte = Convert.ToInt64(NUDsize.Value)
            sizekb = sizebyte \ 1024
            sizemb = sizekb \ 1024
        ElseIf RBkb.Checked Then
            sizekb = Convert.ToInt64(NUDsize.Value)
            sizebyte = sizekb * 1024
            sizemb = sizekb \ 1024
        Else
            sizemb = Convert.ToInt64(NUDsize.Value)
            sizekb = sizemb * 1024
            sizebyte = sizekb * 1024
        End If
        Lbsize.Text = lbsizeformat.Replace("{0}", sizebyte).Replace("{1}", sizekb).Replace("{2}", sizemb)
    End Sub
    ''' <summary>
    ''' Runs on threadsplit. It reads the source in order, writes count - 1 full parts, then a last
    ''' part sized to the remainder, and optionally a batch file that joins them again.
    ''' </summary>
    Sub startsplit()
        Dim fstream As FileStream
        Try
            fstream = File.OpenRead(TBfile.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' The buttons are restored before Abort, because the abort ends this thread and
            ' nothing after it runs.
            BeginInvoke(Sub() Butstart.Enabled = True) : BeginInvoke(Sub() Butstop.Enabled = False)
            threadsplit.Abort()
        End Try
        Try
            Dim dir As String = TBdirsplit.Text
            Dim filename As String = Path.GetFileNameWithoutExtension(TBfile.Text)
            Dim extension As String = Path.GetExtension(TBfile.Text)
            Dim readbyte As Long
            If RBbyte.Checked Then
                ' readbyte is the part size in bytes, e.g. 2 MB gives 2,097,152.
                readbyte = Convert.ToInt32(NUDsize.Value)
            ElseIf RBkb.Checked Then
                readbyte = Convert.ToInt32(NUDsize.Value * 1024)
            Else
                readbyte = Convert.ToInt32(NUDsize.Value * 1024 * 1024)
            End If
            ' As many parts of that size as cover the file, so no part lies past its end.
            Dim count As Integer = Math.Ceiling(total / readbyte)
            BeginInvoke(Sub() PB.Value = 0)
            ' Integer share per part, so count steps end near the maximum; e.g. a maximum of 100
            ' with 7 parts steps by 14 and ends at 98.
            BeginInvoke(Sub() PB.Step = PB.Maximum \ count)
            ' One buffer is reused for every full part, and WriteAllBytes writes it whole, so each
            ' part except the last is exactly readbyte long.
            Dim buf(readbyte - 1) As Byte
            For i = 1 To count - 1
                fstream.Read(buf, 0, readbyte)
                ' Parts are numbered from 1, e.g. a.zip gives a.RT1.zip, a.RT2.zip and so on in
                ' the chosen folder.
                Dim savefile As String = dir & "\" & filename & ".RT" & i & extension
                File.WriteAllBytes(savefile, buf)
                BeginInvoke(Sub() PB.PerformStep())
            Next
            ' Remainder for the last part: total 10,000 and readbyte 3,000 give count 4 and 10,000
            ' - 3 * 3,000 = 1,000 bytes. When the size divides total evenly, the last part is full
            ' size.
            Dim totallastread As Integer = total - (count - 1) * readbyte
            Dim buf2(totallastread - 1) As Byte
            fstream.Read(buf2, 0, totallastread)
            Dim savefile2 As String = dir & "\" & filename & ".RT" & count & extension
            File.WriteAllBytes(savefile2, buf2)
            BeginInvoke(Sub() PB.PerformStep())
            If CBbat.Checked Then
                ' Builds one COPY /B command that concatenates the parts in numeric order under
                ' the original name, e.g. COPY /B/Y "a.RT1.zip"+"a.RT2.zip" "a.zip". The names are
                ' relative, so it works from the folder it sits in.
                Dim merge As String = "COPY /B/Y "
                For i = 1 To count
                    merge &= ("""" & filename & ".RT" & i & extension & """" & "+")
                Next
                ' Drops the trailing "+" before adding the target name.
                merge = merge.Remove(merge.Length - 1) & " " & """" & filename & extension & """"
                File.WriteAllText(dir & "\" & "MergeFiles.bat", merge)
            End If
        Catch ex As Exception When Not TypeOf ex Is ThreadAbortException
            MessageBox.Show(ex.Message)
        Finally
            fstream.Close()
        End Try
        BeginInvoke(Sub() Butstart.Enabled = True) : BeginInvoke(Sub() Butstop.Enabled = False)
    End Sub

    ''' <summary>
    ''' Positions are 1-based and inclusive: start runs from 1 to total, end from start to total,
    ''' and size is capped so that start + size - 1 never passes the last byte.
    ''' </summary>
    Sub detectcopybounds()
        NUDcopysize.Minimum = 1
        NUDcopyend.Maximum = total
        NUDcopystart.Minimum = 1 : NUDcopystart.Maximum = total
        ' Example: total 100 and start 91 allow a size of at most 10.
        NUDcopysize.Maximum = total - NUDcopystart.Value + 1
    End Sub
    Private Sub RBcopysize_CheckedChanged(sender As Object, e As EventArgs) Handles RBcopysize.CheckedChanged
        If RBcopysize.Checked Then
            NUDcopyend.Enabled = False : NUDcopysize.Enabled = True
        Else
            NUDcopyend.Enabled = True : NUDcopysize.Enabled = False
        End If
    End Sub
    Private Sub NUDcopystart_ValueChanged(sender As Object, e As EventArgs) Handles NUDcopystart.ValueChanged
        ' Raising the end minimum keeps end >= start; the control lifts end if it now falls below.
        NUDcopyend.Minimum = NUDcopystart.Value
        NUDcopysize.Maximum = total - NUDcopystart.Value + 1
        ' The editable one of end and size stays fixed and the other is recomputed; e.g. start 5
        ' with end 20 gives size 16.
        If NUDcopyend.Enabled Then
            NUDcopysize.Value = NUDcopyend.Value - NUDcopystart.Value + 1
        Else
            NUDcopyend.Value = NUDcopystart.Value + NUDcopysize.Value - 1
        End If
    End Sub
    Private Sub NUDcopyend_ValueChanged(sender As Object, e As EventArgs) Handles NUDcopyend.ValueChanged
        If NUDcopyend.Enabled Then
            NUDcopysize.Value = NUDcopyend.Value - NUDcopystart.Value + 1
        End If
    End Sub
    Private Sub NUDcopysize_ValueChanged(sender As Object, e As EventArgs) Handles NUDcopysize.ValueChanged
        If NUDcopysize.Enabled Then
            ' end = start + size - 1, e.g. start 10 and size 5 give end 14.
            NUDcopyend.Value = NUDcopystart.Value + NUDcopysize.Value - 1
        End If
        Dim sizekb As Integer
        Dim sizemb As Integer
        ' The label shows only KB and MB, truncated, so a size under 1,024 bytes shows 0 KB.
        sizekb = Convert.ToInt64(NUDcopysize.Value) \ 1024
        sizemb = sizekb \ 1024
        Lbcopysize.Text = lbcopysizeformat.Replace("{0}", sizekb).Replace("{1}", sizemb)
    End Sub
    Private Sub Butcopyto_Click(sender As Object, e As EventArgs) Handles Butcopyto.Click
        If SFD.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            TBcopyto.Text = SFD.FileName
        End If
    End Sub
    ''' <summary>
    ''' Runs on threadcopy. It seeks to the range start, reads size bytes into one buffer and writes
    ''' that buffer as the target file.
    ''' </summary>
    Sub startcopy()
        Dim fstream As FileStream
        Try
            fstream = File.OpenRead(TBfile.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            BeginInvoke(Sub() Butstart.Enabled = True) : BeginInvoke(Sub() Butstop.Enabled = False)
            threadcopy.Abort()
        End Try
        Try
            Dim readbyte As Integer = Convert.ToInt32(NUDcopysize.Value)
            Dim buf(readbyte - 1) As Byte
            ' Converts the 1-based start to a 0-based offset, so start 1 reads from the first
            ' byte.
            fstream.Position = Convert.ToInt64(NUDcopystart.Value - 1)
            fstream.Read(buf, 0, readbyte)
            File.WriteAllBytes(TBcopyto.Text, buf)
        Catch ex As Exception When Not TypeOf ex Is ThreadAbortException
            MessageBox.Show(ex.Message)
        Finally
            fstream.Close()
        End Try
        BeginInvoke(Sub() Butstart.Enabled = True) : BeginInvoke(Sub() Butstop.Enabled = False)
    End Sub

    Private Sub Butstart_Click(sender As Object, e As EventArgs) Handles Butstart.Click
        ' A missing source, or a missing split folder, makes Start do nothing, and the button
        ' stays enabled.
        If Not File.Exists(TBfile.Text) Then Exit Sub
        If RBcopy.Checked Then
            Butstart.Enabled = False : Butstop.Enabled = True
            ' A new thread keeps the window responsive; the worker re-enables Start through
            ' BeginInvoke when it finishes.
            threadcopy = New Thread(AddressOf startcopy)
            threadcopy.Start()
        Else
            If Not Directory.Exists(TBdirsplit.Text) Then Exit Sub
            Butstart.Enabled = False : Butstop.Enabled = True
            threadsplit = New Thread(AddressOf startsplit)
            threadsplit.Start()
        End If
    End Sub
    Private Sub Butstop_Click(sender As Object, e As EventArgs) Handles Butstop.Click
        ' Both fields may hold threads from earlier runs, so whichever is set gets aborted.
        If threadsplit IsNot Nothing Then threadsplit.Abort()
        If threadcopy IsNot Nothing Then threadcopy.Abort()
        Butstart.Enabled = True : Butstop.Enabled = False
    End Sub

    Private Sub Butadd_Click(sender As Object, e As EventArgs) Handles Butadd.Click
        OFD.Multiselect = True
        If RBjoin1.Checked Then
            ' In part mode, the dialog offers only names containing .RT.
            OFD.Filter = "*.RT*.*|*.RT*.*"
        Else
            OFD.Filter = ""
        End If
        Dim number As Integer
        If OFD.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            For Each item In OFD.FileNames
                Dim indexfile As String
                If RBjoin1.Checked Then
                    ' Takes the last "RT" followed by digits in the file name, then drops the
                    ' "RT" so that only the part number is left for sorting.
                    indexfile = Regex.Match(Path.GetFileName(item), "(RT[0-9]+)", RegexOptions.RightToLeft).Value
                    ' Example: a.RT12.zip gives 12.
                    indexfile = indexfile.Substring(2)
                Else
                    ' Any file gets a running number in the order chosen, starting again from 1
                    ' on each click.
                    number += 1
                    indexfile = number
                End If
                Dim lvi As ListViewItem = LV.Items.Add(indexfile)
                lvi.SubItems.Add(item)
                lvi.SubItems.Add(My.Computer.FileSystem.GetFileInfo(item).Length)
            Next
        End If
        If RBjoin1.Checked = True Then
            ' Re-sorts the whole list, including items from earlier clicks, so a list built over
            ' several additions stays in part order.
            sortparts()
        End If
    End Sub
    ''' <summary>
    ''' Sorts the join list by part number using rank counting. For each pair, the larger number
    ''' gets one more point, so rank(i) ends as the count of items that sort before item i. On equal
    ''' numbers the later item gets the point, so every rank value is distinct and forms a
    ''' permutation. For example, numbers 3, 1, 2 give rank = 2, 0, 1.
    ''' </summary>
    Sub sortparts()
        ' n is the last index, so an empty list gives n = -1 and both loops are skipped.
        Dim n As Integer = LV.Items.Count - 1
        Dim rank(n) As Integer
        For i = 0 To n - 1
            ' Part numbers are read back from the item text, which holds digits in part mode.
            Dim number As Integer = LV.Items(i).Text
            For j = i + 1 To n
                If number > CInt(LV.Items(j).Text) Then
                    rank(i) += 1
                Else
                    rank(j) += 1
                End If
            Next
        Next
        ' Clones are taken first, because assigning into LV.Items replaces items in place, and
        ' reading original positions afterwards would see the new order.
        Dim copies As New List(Of ListViewItem)
        For Each s As ListViewItem In LV.Items
            copies.Add(s.Clone())
        Next
        For i = 0 To n
            LV.Items(rank(i)) = copies(i).Clone()
        Next
    End Sub
    Private Sub Butdel_Click(sender As Object, e As EventArgs) Handles Butdel.Click
        For Each s As ListViewItem In LV.SelectedItems
            s.Remove()
        Next
    End Sub
    Private Sub Butup_Click(sender As Object, e As EventArgs) Handles Butup.Click
        If LV.SelectedItems.Count > 0 Then
            Dim x As Integer = LV.SelectedItems(0).Index
            If x > 0 Then
                ' In part mode whole items swap, number included; otherwise only the path and size
                ' columns swap, so the numbers stay 1, 2, 3 from top to bottom.
                If RBjoin1.Checked Then
                    Dim s As ListViewItem = LV.Items(x - 1).Clone()
                    LV.Items(x - 1) = LV.SelectedItems(0).Clone()
                    LV.Items(x) = s
                Else
                    ' The file and its size move; the running numbers stay in place.
                    For c = 1 To 2
                        Dim s As String = LV.Items(x - 1).SubItems(c).Text
                        LV.Items(x - 1).SubItems(c).Text = LV.SelectedItems(0).SubItems(c).Text
                        LV.Items(x).SubItems(c).Text = s
                    Next
                    LV.Items(x).Selected = False
                End If
                ' The selection follows the moved entry, so repeated clicks keep moving it.
                LV.Items(x - 1).Selected = True
            End If
        End If
    End Sub
    Private Sub Butdown_Click(sender As Object, e As EventArgs) Handles Butdown.Click
        If LV.SelectedItems.Count > 0 Then
            Dim x As Integer = LV.SelectedItems(0).Index
            If x < LV.Items.Count - 1 Then
                If RBjoin1.Checked Then
                    Dim s As ListViewItem = LV.Items(x + 1).Clone()
                    LV.Items(x + 1) = LV.Items(x).Clone()
                    LV.Items(x) = s
                Else
                    For c = 1 To 2
                        Dim s As String = LV.Items(x + 1).SubItems(c).Text
                        LV.Items(x + 1).SubItems(c).Text = LV.Items(x).SubItems(c).Text
                        LV.Items(x).SubItems(c).Text = s
                    Next
                    LV.Items(x).Selected = False
                End If
                LV.Items(x + 1).Selected = True
            End If
        End If
    End Sub

    Private Sub Butjoinstart_Click(sender As Object, e As EventArgs) Handles Butjoinstart.Click
        ' Needs at least one item and a target path; the path is not checked further.
        If LV.Items.Count = 0 OrElse TBjoinsaveto.Text.Length = 0 Then Exit Sub
        Butjoinstart.Enabled = False : Butjoinstop.Enabled = True
        threadjoin = New Thread(AddressOf startjoin)
        threadjoin.Start()
    End Sub
    Sub startjoin()
        Dim filesaveto As String = TBjoinsaveto.Text
        Dim fs As FileStream
        Try
            BeginInvoke(Sub() PB.Value = 0)
            BeginInvoke(Sub() PB.Step = PB.Maximum \ LV.Items.Count)
            fs = File.Create(filesaveto)
            Dim buf() As Byte
            ' Each file is read whole into memory and appended in list order, so the list order,
            ' not the part numbers, decides the output.
            For Each s As ListViewItem In LV.Items
                buf = File.ReadAllBytes(s.SubItems(1).Text)
                fs.Write(buf, 0, buf.Length)
                BeginInvoke(Sub() PB.PerformStep())
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' fs stays Nothing if File.Create failed, hence the check.
            If fs IsNot Nothing Then fs.Close()
            BeginInvoke(Sub() Butjoinstart.Enabled = True) : BeginInvoke(Sub() Butjoinstop.Enabled = False)
        End Try
    End Sub
    Private Sub Butjoinsl_Click(sender As Object, e As EventArgs) Handles Butjoinsl.Click
        If SFD.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            TBjoinsaveto.Text = SFD.FileName
        End If
    End Sub
    Private Sub Butjoinstop_Click(sender As Object, e As EventArgs) Handles Butjoinstop.Click
        threadjoin.Abort()
        Butjoinstart.Enabled = True : Butjoinstop.Enabled = False
    End Sub

    ''' <summary>
    ''' Reads the language name from the current user's registry; a missing key or value gives the
    ''' default name, for which Main_Load loads no file.
    ''' </summary>
    ReadOnly Property language As String
        Get
            Dim r As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\VELDEDEX\RegToy")
            If Not r Is Nothing Then Return r.GetValue("Language", "Việt Nam")
            Return "Việt Nam"
        End Get
    End Property
    ''' <summary>
    ''' Skips to the [GENERAL] header (case-insensitive) and one more line, then collects each line
    ''' without its first three characters until a line reads END. That END line is added too, as an
    ''' empty string. A missing header or END ends in an exception, which Main_Load shows.
    ''' </summary>
    Function loadgeneralword() As String()
        Dim list As New List(Of String)
        Dim sr As StreamReader = File.OpenText(My.Application.Info.DirectoryPath & "\Language\" & language & ".txt")
        Do
        Loop While sr.ReadLine.ToUpper <> "[GENERAL]"
        sr.ReadLine()
        Dim line As String
        Do
            line = sr.ReadLine()
            list.Add(line.Substring(3))
        Loop While line <> "END"
        sr.Close()
        Return list.ToArray
    End Function
    Sub loadlanguage()
        Dim sr As StreamReader = File.OpenText(My.Application.Info.DirectoryPath & "\Language\" & language & ".txt")
        Do
        Loop While sr.ReadLine.ToUpper <> "[FILE SPLITTER]"
        sr.ReadLine()
        ' Controls take their texts from consecutive lines after the header, in exactly this array
        ' order, with {ENTER} turned into a line break; reordering either the array or the file
        ' shifts every text.
        Dim list() As Object = {Me.TP1, Lbsplit, RBsplit, RBcopy, RBsize, RBcount, Lbdestdir, CBbat, Lb2, Lb1, Lbcopy, RBcopypos, RBcopysize, Lbcopyto, Me.TP2, RBjoin1, RBjoin2, Me.Butup, Me.Butdown}
        For Each s In list
            s.text = sr.ReadLine.Replace("{ENTER}", vbNewLine)
        Next
        sr.Close()
        Dim ws() As String = loadgeneralword()
        ' Fixed positions in the [GENERAL] list, so they depend on the line order in that file.
        Butslfile.Text = ws(12)
        Butsldir.Text = ws(12)
        Butcopyto.Text = ws(12)
        ' Reuses the copy-target label text that was just loaded.
        Lbsaveto.Text = Lbcopyto.Text
        Butjoinsl.Text = ws(12)

        Butstart.Text = ws(23)
        Butstop.Text = ws(21)
        Butjoinstart.Text = ws(23)
        Butjoinstop.Text = ws(21)

        Butadd.Text = ws(5)
        Butdel.Text = ws(6)

        LV.Columns(1).Text = ws(1)
        LV.Columns(2).Text = ws(24)
    End Sub
    ''' <summary>
    ''' Has the same name as the declaration; the call with three arguments selects the Win32
    ''' function. Errors are shown rather than thrown, so loading continues.
    ''' </summary>
    Sub SetProcessWorkingSetSize()
        Try
            SetProcessWorkingSetSize(Process.GetCurrentProcess().Handle, -1, -1)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub LV_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles LV.DragDrop
        Dim droppedfiles() As String = e.Data.GetData(DataFormats.FileDrop)
        ' Free mode numbers each dropped file by its position after the current items. Part mode
        ' keeps only names that match the pattern, where the dot matches any character. It numbers
        ' them by position as well and does not sort them as Butadd_Click does.
        If RBjoin2.Checked Then
            For Each s In droppedfiles
                Dim lvi As ListViewItem = LV.Items.Add(LV.Items.Count + 1)
                lvi.SubItems.Add(s)
                lvi.SubItems.Add(My.Computer.FileSystem.GetFileInfo(s).Length)
            Next
        Else
            For Each s In droppedfiles
                Dim filename As String = Path.GetFileName(s)
                If Regex.IsMatch(filename, "([^\\/:*?""<>|]+.RT[0-9]+)") Then
                    Dim lvi As ListViewItem = LV.Items.Add(LV.Items.Count + 1)
                    lvi.SubItems.Add(s)
                    lvi.SubItems.Add(My.Computer.FileSystem.GetFileInfo(s).Length)
                End If
            Next
        End If
    End Sub

    Private Sub LV_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles LV.DragEnter
        ' Only file drops are accepted and shown as a copy; anything else shows the no-drop
        ' cursor.
        If e.Data.GetDataPresent(DataFormats.FileDrop, True) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
End Class
