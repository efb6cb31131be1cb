Imports Microsoft.Win32

Public Class StartTests
    <Fact>
    Sub MainFormStartsWithIconAndBothTabs()
        Dim f = Open()
        Assert.NotNull(f.Icon)
        Assert.Equal({"Chia nhỏ tập tin", "Ghép nhiều tập tin lại"}, f.TC.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
        f.Close()
    End Sub

    <Fact>
    Sub LanguageFileSetsTextsAndAMissingOneFails()
        ' The Language value under this key picks the language file the form loads when it opens.
        Dim key = Registry.CurrentUser.CreateSubKey("Software\VELDEDEX\RegToy")
        Dim old = key.GetValue("Language")
        Try
            key.SetValue("Language", "English")
            Dim f = Open()
            Assert.Equal("Split file", f.TP1.Text)
            Assert.Equal("Source file" & vbNewLine & vbNewLine & "Size", f.Lbsplit.Text)
            Assert.Equal("Browse", f.Butslfile.Text)
            Assert.Equal("Size (bytes)", f.LV.Columns(2).Text)
            key.SetValue("Language", "Nowhere")
            ' Calling loadlanguage again with a language that has no file throws.
            Assert.Throws(Of FileNotFoundException)(AddressOf f.loadlanguage)
            f.Close()
        Finally
            ' Puts back the value found before, or removes it if there was none, so other tests
            ' open with the same language.
            If old Is Nothing Then key.DeleteValue("Language") Else key.SetValue("Language", old)
        End Try
    End Sub
End Class
