Imports System.Threading

''' <summary>
''' Drives the main form as a user does: answers the dialogs that its buttons open and waits for
''' the work that Start runs on another thread.
''' </summary>
Module Ui
    ''' <summary>
    ''' Runs act, which may open modal forms. With an answer, each is answered by typing it into the
    ''' dialog's file name box (a folder dialog is taken at the folder it opens on) and pressing the
    ''' dialog's accept button; with none, each is closed. Returns how many were closed that way.
    ''' </summary>
    Function Run(act As Action, Optional answer As String = Nothing) As Integer
        Dim closed As Integer
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not o.Modal Then Continue For
                                   If answer Is Nothing Then
                                       closed += 1 : o.BeginInvoke(New Action(AddressOf o.Close))
                                   Else
                                       Dim box As ComboBox = o.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                       If box IsNot Nothing Then box.Text = answer
                                       CType(o.AcceptButton, Button).PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        act()
        Application.DoEvents()
        t.Stop()
        Return closed
    End Function

    Function Open() As Main
        ' As under a debugger, a control used from a thread other than its own throws.
        Control.CheckForIllegalCrossThreadCalls = True
        Dim f As New Main()
        Assert.Equal(0, Run(AddressOf f.Show))
        Return f
    End Function

    Sub WaitUntil(done As Func(Of Boolean))
        Dim sw = Stopwatch.StartNew()
        Do Until done()
            Assert.True(sw.ElapsedMilliseconds < 20000, "timed out")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>A new empty folder.</summary>
    Function Scratch() As String
        Dim d = Path.Combine(Path.GetTempPath(), "fs-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>Writes a file of n bytes that differ from byte to byte, and returns its bytes.</summary>
    Function MakeFile(file As String, n As Integer, Optional seed As Integer = 0) As Byte()
        Dim b = Enumerable.Range(seed, n).Select(Function(i) CByte(i Mod 251)).ToArray()
        IO.File.WriteAllBytes(file, b)
        Return b
    End Function
End Module
