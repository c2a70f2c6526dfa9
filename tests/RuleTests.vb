''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests
    <Fact>
    Public Sub TextToList_DropsShortNamelessAndUnsplitLines()
        Dim f As Form1 = Main()
        ' Six lines, the blank one included: "6:" has no name, ":7 без длины" has no length and
        ' "без двоеточия" has no colon.
        f.TextToList("5:Пять" & vbCrLf & "6:" & vbCrLf & ":7 без длины" & vbCrLf & "без двоеточия" & vbCrLf & vbCrLf & "8:Восемь")
        Assert.Equal(1, P.K)
        Assert.Equal("Восемь", P.Lst(1).Inf) : Assert.Equal("00:00:00.000", P.Lst(1).Start)
        ' The log counts the kept chapters against every line given, so the blank line counts too.
        Assert.Equal("Добавлено 1 из 6", LastLog(f))
    End Sub

    <Fact>
    Public Sub CrPod_RefusesAnIncompleteProject()
        Dim f As Form1 = Main()
        P = POD_INI() : f.TextBox1.Text = "" : f.CLB.Items.Clear()
        Dim dir As String = NewDir()
        Dim book As String = Path.Combine(dir, "book.m4b")
        File.WriteAllText(book, "")

        ' The checks run in this order: name, book, chapters, cover, then checked chapters, and
        ' each step below clears only the one before it.
        f.Button6.PerformClick()
        Assert.Equal("Название не введено", LastLog(f))
        f.TextBox1.Text = "Книга"
        f.Button6.PerformClick()
        Assert.Equal("Книга не выбрана", LastLog(f))
        ' Both Jpeg calls write the same cover.jpg; the 4x4 picture is expected to leave the
        ' project without a cover, while the 5x5 one passes.
        ChooseBook(f, book, Jpeg(dir, 4, 4))
        f.Button6.PerformClick()
        Assert.Equal("Нет глав", LastLog(f))
        f.AutoList(2, 1)
        f.Button6.PerformClick()
        Assert.Equal("Нет обложки", LastLog(f))
        Answer(Jpeg(dir, 5, 5)) : f.Button12.PerformClick()
        f.CLB.SetItemChecked(0, False) : f.CLB.SetItemChecked(1, False)
        f.Button6.PerformClick()
        Assert.Equal("Нет выбранных глав", LastLog(f))
        Assert.False(File.Exists(book & ".pod"))
    End Sub

    <Fact>
    Public Sub CrCue_IndexKeepsMinutesPastAnHourAndCountsFrames()
        Dim f As Form1 = Main()
        ThreeChapters(f)
        ' ThreeChapters supplies the book and cover, and the new list replaces its chapters.
        f.TextToList("3723,5:Первая" & vbCrLf & "10:Вторая")
        f.Button8.PerformClick()
        Dim cue As String() = File.ReadAllLines(P.FFlNm & ".cue")
        Assert.Equal("    INDEX 01 62:03:37", cue(8))
        Assert.Equal("  TRACK 02 AUDIO", cue(6))
    End Sub

    <Fact>
    Public Sub SaveTxt_AddsOffsetAndDropsUncheckedBeforeFirstChecked()
        Dim f As Form1 = Main()
        ThreeChapters(f)
        f.CLB.SetItemChecked(0, False)
        f.NumericUpDown1.Value = 100
        f.Button10.PerformClick()
        ' Один is unchecked and comes before the first checked chapter, so it is dropped and not
        ' folded in. The offset of 100 adds 1 s to each length: 20 becomes 21 and 50 becomes 51.
        Assert.Equal({"21:Два", "51:Три"}, File.ReadAllLines(P.FFlNm & ".txt"))
    End Sub

    <Fact>
    Public Sub ScanFile_NumbersRowsOnAfterTheOnesThereAndRenumbersAfterSorting()
        Dim f As Form1 = Main()
        Dim s As ScanFile = SSA_Gen.My.MyProject.Forms.ScanFile
        s.Show()
        Drop(s, Path.GetDirectoryName(Data("01.mp3")))
        Drop(s, Data("01.mp3"))
        ' The folder holds four files, so adding 01.mp3 again gives five rows, and the new row is
        ' numbered on as "005".
        Assert.Equal(5, s.LstVw.Rows.Count)
        Assert.Equal("005", s.LstVw.Rows(4).Cells(0).Value)

        s.Button7.PerformClick()
        Assert.Equal(0, s.LstVw.Rows.Count)
        Drop(s, Path.GetDirectoryName(Data("01.mp3")))
        s.LstVw.Sort(s.LstVw.Columns(2), ComponentModel.ListSortDirection.Descending)
        s.Button6.PerformClick()
        ' Button6 renumbers the rows in their shown order after the descending sort.
        Assert.Equal({"001", "002", "003", "004"}, s.LstVw.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value))

        s.ComboBox1.SelectedIndex = 1
        s.Button1.PerformClick()
        ' Index 1 names chapters by file name without its extension, in the sorted order.
        Assert.Equal({"book", "blank", "02", "01"}, P.Lst.Skip(1).Select(Function(t) t.Inf))
    End Sub

    <Fact>
    Public Sub Dialog2_PreviewShowsWhatOkApplies()
        Dim f As Form1 = Main()
        f.AutoList(3, 1)
        Dim d As Dialog2 = SSA_Gen.My.MyProject.Forms.Dialog2
        d.Show()
        Assert.Equal("0001" & vbCrLf & "0002" & vbCrLf & "0003", d.TB_PV1.Text)
        d.CheckBox1.Checked = True : d.TB_Str1.Text = "000" : d.TB_Str2.Text = "Глава "
        d.Button3.PerformClick()
        Dim preview As String() = d.TB_PV2.Text.Split({vbCrLf}, StringSplitOptions.None)
        ' With "000" replaced, "0001" leaves the remainder "1", which gives "1-Глава 1".
        Assert.Equal({"1-Глава 1", "2-Глава 2", "3-Глава 3"}, preview)
        d.Button1.PerformClick()
        Assert.Equal(preview, P.Lst.Skip(1).Select(Function(t) t.Inf))
    End Sub

    <Fact>
    Public Sub BookTools_RefuseAMissingBook()
        Dim f As Form1 = Main()
        Dim book As String = Path.Combine(NewDir(), "book.m4b")
        File.WriteAllText(book, "")
        ChooseBook(f, book)
        File.Delete(book)
        f.Button9.PerformClick()
        Assert.Equal("Книга не выбрана / не найдена", LastLog(f))
        ' LastLog reads the last item, so clearing the log makes sure the next message comes from
        ' Button14.
        f.LogVw.Items.Clear()
        f.Button14.PerformClick()
        Assert.Equal("Книга не выбрана / не найдена", LastLog(f))
    End Sub
End Class
