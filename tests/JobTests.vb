''' <summary>One test a job of ../shared/JOBS.md, through Form1 and its dialogs as the program joins them.</summary>
Public Class JobTests
    <Fact>
    Public Sub J1_Start()
        ' Setting the My.Forms default instance to Nothing makes the next access build a new
        ' Form1, so Main() runs a fresh start that should add one to StartKol.
        SSA_Gen.My.MyProject.Forms.Form1 = Nothing
        ' If the key itself is missing, GetValue gives Nothing, which CInt turns into 0, so a
        ' first run also counts up from 0.
        Dim before As Integer = CInt(Microsoft.Win32.Registry.GetValue(Key, "StartKol", 0))
        Dim f As Form1 = Main()
        Assert.Equal(before + 1, CInt(Microsoft.Win32.Registry.GetValue(Key, "StartKol", 0)))
        Assert.StartsWith("SSA_Gen v", PrInfTxt)
        Assert.Equal(PrInfTxt, f.Text)
        Assert.Equal(PrInfTxt, f.Label7.Text)
    End Sub

    <Fact>
    Public Sub J2_ChaptersFromTxt()
        Dim f As Form1 = Main()
        Dim fn As String = Path.Combine(NewDir(), "list.txt")
        ' Only the first colon splits a line, so "Часть 1: Начало" keeps its inner colon, and
        ' "120,5" is expected to read as 120.5 s.
        File.WriteAllText(fn, "90:Часть 1: Начало" & vbCrLf & "120,5:Глава 2")
        Answer(fn) : f.Button1.PerformClick()
        Assert.Equal(2, f.CLB.Items.Count)
        Assert.Equal("Часть 1: Начало", P.Lst(1).Inf) : Assert.Equal(90.0F, P.Lst(1).Len)
        Assert.Equal("Глава 2", P.Lst(2).Inf) : Assert.Equal(120.5F, P.Lst(2).Len)
        ' The second chapter starts where the first ends: 90 s is 90000 ms, which TimeConv writes
        ' as "00:01:30.000".
        Assert.Equal("00:00:00.000", P.Lst(1).Start) : Assert.Equal("00:01:30.000", P.Lst(2).Start)

        ' A text that yields no usable chapter is expected to log this message.
        f.TextToList("1:a")
        Assert.Equal("Неправильный текст", LastLog(f))
    End Sub

    <Fact>
    Public Sub J3_ChaptersFromClipboard()
        Dim f As Form1 = Main()
        Clipboard.SetText("60:Один" & vbCrLf & "70:Два")
        f.Button2.PerformClick()
        Assert.Equal(2, P.K)
        ' The second start is the first chapter's 60 s, written as "00:01:00.000".
        Assert.Equal("Два", P.Lst(2).Inf) : Assert.Equal("00:01:00.000", P.Lst(2).Start)

        Clipboard.Clear()
        f.Button2.PerformClick()
        Assert.Equal("В буфере нет текста", LastLog(f))
    End Sub

    <Fact>
    Public Sub J4_CreateChapters()
        Dim f As Form1 = Main()
        Dim d As Dialog1 = SSA_Gen.My.MyProject.Forms.Dialog1
        ' Shown first, because PerformClick raises Click only on a button that is visible and
        ' enabled.
        d.Show()
        d.NumericUpDown1.Value = 3 : d.NumericUpDown2.Value = 30
        d.Button1.PerformClick()
        Assert.Equal(3, f.CLB.Items.Count)
        Assert.Equal({"0001", "0002", "0003"}, P.Lst.Skip(1).Select(Function(t) t.Inf))
        ' The second number is read as minutes per chapter: 30 min gives starts 0, 1800 and 3600
        ' s, and names are padded to four digits.
        Assert.Equal({"00:00:00.000", "00:30:00.000", "01:00:00.000"}, P.Lst.Skip(1).Select(Function(t) t.Start))
    End Sub

    <Fact>
    Public Sub J5_ChaptersFromFiles()
        Dim f As Form1 = Main()
        Dim s As ScanFile = SSA_Gen.My.MyProject.Forms.ScanFile
        s.Show()
        Drop(s, Data("01.mp3"), Data("02.mp3"))
        Assert.Equal(2, s.LstVw.Rows.Count)
        Assert.Equal("Глава 2", s.LstVw.Rows(1).Cells(3).Value)
        ' Cell 3 holds the tag title and cell 4 the duration, which for this sample falls between
        ' 6 and 8 s.
        Assert.Matches("^00:00:0[67]\.\d{3}$", CStr(s.LstVw.Rows(1).Cells(4).Value))

        ' Index 0 names chapters by the tag title; RuleTests shows index 1 naming them by file
        ' name instead.
        s.ComboBox1.SelectedIndex = 0
        s.Button1.PerformClick()
        Assert.Equal(2, P.K)
        Assert.Equal("Глава 1", P.Lst(1).Inf) : Assert.Equal("Глава 2", P.Lst(2).Inf)
        Assert.InRange(P.Lst(1).Len, 5.9F, 6.5F)
    End Sub

    <Fact>
    Public Sub J6_ChaptersFromMenu()
        Dim f As Form1 = Main()
        ChooseBook(f, Data("book.m4b"))
        f.Button14.PerformClick()
        Assert.Equal("Книга", f.TextBox1.Text) : Assert.Equal("Автор", f.TextBox2.Text) : Assert.Equal("Цикл", f.TextBox3.Text)
        Assert.Equal({"Chapter one", "Глава: два", "Chapter three"}, P.Lst.Skip(1).Select(Function(t) t.Inf))
        ' The chapter lengths come from the Menu section of book.m4b: 10, 15 and 15 s.
        Assert.Equal({10.0F, 15.0F, 15.0F}, P.Lst.Skip(1).Select(Function(t) t.Len))

        ' A blank chapter title takes its running number.
        ChooseBook(f, Data("blank.m4b"))
        f.Button14.PerformClick()
        ' Titles are padded to three digits, so the blank second title becomes "002".
        Assert.Equal({"Chapter one", "002", "Chapter three"}, P.Lst.Skip(1).Select(Function(t) t.Inf))

        ChooseBook(f, Data("01.mp3"))
        f.Button14.PerformClick()
        ' An mp3 has no Menu section, so reading chapters is expected to stop with this message.
        Assert.StartsWith("Раздел Menu не найден", LastLog(f))
    End Sub

    <Fact>
    Public Sub J7_EditList()
        Dim f As Form1 = Main()
        f.AutoList(3, 1)
        f.CLB.SetItemChecked(1, False)
        ' List item i stands for P.Lst(i + 1), because Lst is 1-based, so unchecking item 1 clears
        ' the second chapter.
        Assert.False(P.Lst(2).pr)

        f.CLB.SelectedIndex = 0
        Assert.Equal("0001", f.TB_Edit.Text)
        f.TB_Edit.Text = "Пролог"
        f.Button3.PerformClick()
        Assert.Equal("Пролог", P.Lst(1).Inf)
        Assert.EndsWith("Пролог", CStr(f.CLB.Items(0)))

        f.ИнвертироватьВыделениеToolStripMenuItem.PerformClick()
        ' After item 1 was unchecked the marks were {True, False, True}; inverting gives {False,
        ' True, False}.
        Assert.Equal({False, True, False}, P.Lst.Skip(1).Select(Function(t) t.pr))
        f.ВыделитьВсеToolStripMenuItem.PerformClick()
        Assert.Equal(3, f.CLB.CheckedItems.Count)
    End Sub

    <Fact>
    Public Sub J8_Replace()
        Dim f As Form1 = Main()
        f.AutoList(10, 1)
        Dim d As Dialog2 = SSA_Gen.My.MyProject.Forms.Dialog2
        d.Show()
        d.CheckBox1.Checked = True : d.TB_Str1.Text = "00" : d.TB_Str2.Text = "Глава "
        d.Button1.PerformClick()
        Assert.Equal("01-Глава 01", P.Lst(1).Inf)
        ' With "00" replaced, "0001" is expected to become "01-Глава 01", its remainder "01"
        ' appearing both before the hyphen and after the new text.
        Assert.Equal("10-Глава 10", P.Lst(10).Inf)
    End Sub

    <Fact>
    Public Sub J9_BookAndCover()
        Dim f As Form1 = Main()
        Dim dir As String = NewDir()
        ChooseBook(f, Data("book.m4b"), Jpeg(dir, 40, 30))
        Assert.Equal(Data("book.m4b"), f.Label1.Text)
        Assert.Equal("book.m4b", P.File) : Assert.Equal(Path.GetDirectoryName(Data("book.m4b")), P.Folder) : Assert.Equal(Data("book.m4b"), P.FFlNm)
        Assert.StartsWith("[40x30] ", f.Label5.Text)

        ' Two answers are queued: the mp3 path for the file dialog, then OK for the message box
        ' that a file which is not a picture should bring up.
        Answer(Data("01.mp3")) : Answer()
        f.Button12.PerformClick()
        Assert.Equal("", P.Cover) : Assert.Equal(0, P.Cov_W)
        Assert.Equal("Обложка не выбрана", f.Label5.Text)
    End Sub

    <Fact>
    Public Sub J10_CreatePod()
        Dim f As Form1 = Main()
        Dim book As String = ThreeChapters(f)
        f.CLB.SetItemChecked(1, False)
        ' The offset is counted in hundredths of a second, so 50 adds 0.5 s to each start.
        f.NumericUpDown1.Value = 50
        f.Button6.PerformClick()
        Dim pod As String = File.ReadAllText(book & ".pod")
        Assert.StartsWith("[Podcast]", pod)
        Assert.Contains("editpointcount=2", pod)
        Assert.Contains("[Editpoint_1]" & vbCrLf & "start=00:00:00.500" & vbCrLf & "chapter=Один", pod)
        ' The unchecked chapter gets no editpoint but keeps its time: 100 + 20 s plus the 0.5 s
        ' offset gives 121.5 s, written "00:02:01.500".
        Assert.Contains("[Editpoint_2]" & vbCrLf & "start=00:02:01.500" & vbCrLf & "chapter=Три", pod)
        Assert.DoesNotContain("Editpoint_3", pod)
        Assert.Contains("[metadata]" & vbCrLf & "©nam=Книга" & vbCrLf & "©ART=Автор", pod)

        File.Delete(book & ".pod")
        P.Cover = ""
        f.Button6.PerformClick()
        ' With the cover cleared, Button6 refuses and writes no .pod file.
        Assert.Equal("Нет обложки", LastLog(f))
        Assert.False(File.Exists(book & ".pod"))
    End Sub

    <Fact>
    Public Sub J11_OpenInSsa()
        Dim f As Form1 = Main()
        Dim book As String = ThreeChapters(f)
        Dim ssa As String = Path.Combine(NewDir(), "SSA.exe")
        ' This shell script stands in for SSA and writes the arguments it was given to a file
        ' beside itself.
        File.WriteAllText(ssa, "#!/bin/sh" & vbLf & "echo ""$@"" > " & ssa & ".args" & vbLf)
        Process.Start("chmod", "+x " & ssa).WaitForExit()
        ' With SSA_path cleared, Button7 has to ask for SSA's path through the file dialog that
        ' Answer fills in.
        Microsoft.Win32.Registry.SetValue(Key, "SSA_path", "")
        UseStubs()
        Answer(ssa) : f.Button7.PerformClick()
        Assert.True(File.Exists(book & ".pod"))
        ' SSA runs as a separate process, so its argument file appears only after a wait.
        Assert.True(WaitFor(ssa & ".args"))
        Assert.Equal("-qb " & book & ".pod", File.ReadAllText(ssa & ".args").Trim())
        Assert.Equal(ssa, Microsoft.Win32.Registry.GetValue(Key, "SSA_path", ""))
    End Sub

    <Fact>
    Public Sub J12_CreateCue()
        Dim f As Form1 = Main()
        Dim book As String = ThreeChapters(f)
        f.CLB.SetItemChecked(1, False)
        f.Button8.PerformClick()
        Dim cue As String() = File.ReadAllLines(book & ".cue")
        ' A CUE index is MM:SS:FF at 75 frames a second: Три starts at 120 s, which is 9000
        ' frames, giving "02:00:00". The unchecked Два adds no track.
        Assert.Equal({"PERFORMER ""Автор""", "TITLE ""Книга""", "FILE ""book.m4b"" WAVE",
                      "  TRACK 01 AUDIO", "    TITLE ""Один""", "    INDEX 01 00:00:00",
                      "  TRACK 02 AUDIO", "    TITLE ""Три""", "    INDEX 01 02:00:00"}, cue.Take(9))
    End Sub

    <Fact>
    Public Sub J13_SaveTxt()
        Dim f As Form1 = Main()
        Dim book As String = ThreeChapters(f)
        f.CLB.SetItemChecked(1, False)
        f.Button10.PerformClick()
        Dim bytes As Byte() = File.ReadAllBytes(book & ".txt")
        ' FF FE is the UTF-16 little-endian byte order mark.
        Assert.Equal({CByte(&HFF), CByte(&HFE)}, bytes.Take(2))
        f.TextToList(File.ReadAllText(book & ".txt"))
        Assert.Equal({"Один", "Три"}, P.Lst.Skip(1).Select(Function(t) t.Inf))
        ' The unchecked Два is folded into the chapter before it, so Один reads back as 100 + 20 =
        ' 120 s.
        Assert.Equal({120.0F, 50.0F}, P.Lst.Skip(1).Select(Function(t) t.Len))
    End Sub

    <Fact>
    Public Sub J14_Mp4Box()
        Dim f As Form1 = Main()
        Dim book As String = Path.Combine(NewDir(), "book.m4b")
        ' The book is copied so that the MP4Box stub writes its output beside the copy and not
        ' into the test data.
        File.Copy(Data("book.m4b"), book)
        ChooseBook(f, book)
        Microsoft.Win32.Registry.SetValue(Key, "mp4box_path", "")
        Dim mp4box As String = Path.Combine(UseStubs(), "MP4Box.exe")
        Answer(mp4box) : f.Button9.PerformClick()
        Assert.Equal(mp4box, Microsoft.Win32.Registry.GetValue(Key, "mp4box_path", ""))
        ' After MP4Box runs, the project is expected to point at the ".ipod.m4a" output.
        Assert.Equal(book & ".ipod.m4a", P.FFlNm)
        Assert.Equal(book & ".ipod.m4a", f.Label1.Text)
        Assert.True(WaitFor(book & ".ipod.m4a"))
    End Sub

    <Fact>
    Public Sub J15_InfoTab()
        Dim f As Form1 = Main()
        Dim dir As String = SSA_Gen.My.MyProject.Application.Info.DirectoryPath
        Assert.True(File.Exists(Path.Combine(dir, "SSA_Gen_Info.htm")))
        Assert.True(File.Exists(Path.Combine(dir, "SSA_Gen_Version.htm")))
        ' Changing tabs back and forth checks only that showing the info pages does not throw.
        f.TabControl1.SelectedIndex = 1
        f.TabControl1.SelectedIndex = 0
    End Sub
End Class
