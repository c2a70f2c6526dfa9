''' <summary>
''' Builds a chapter list for one audiobook file and writes it next to that file as a .pod chapter
''' file, a CUE sheet or a plain length:name text file. Chapters come from pasted or loaded text,
''' from fixed-length generation or from the menu stream that MediaInfo reads out of the book. Each
''' of these paths rebuilds the shared P.Lst array and then redraws the checked list through
''' ListOut. Slot 0 of P.Lst holds only a lead-in length, and slots 1 to P.K are the chapters. Start
''' times are always rebuilt by summing the Len of every earlier slot, so slot 0 must have a valid
''' Len too. Every writer first counts the checked entries into P.N, and external tools are found
''' through paths saved under the current user's registry key and launched in a console window that
''' the form does not wait for.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Set in Form1_Load to the incremented launch count and sent as a query parameter by
    ''' LinkLabel1.
    ''' </summary>
    Public Kol_Start As Integer = 0

    ''' <summary>
    ''' Appends the message and scrolls the list so the newest line stays visible.
    ''' </summary>
    Private Sub LogAdd(ByVal msg As String)
        LogVw.Items.Add(msg)
        LogVw.TopIndex = LogVw.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Each line is read as "length: name", for example "125,5: Chapter 1", which gives Len 125.5
    ''' and Inf "Chapter 1". Lines that do not fit this form are dropped.
    ''' </summary>
    Public Sub TextToList(ByVal t As String) 'Чтение текста t и помещение в список главы
        If t = "" OrElse t.Length < 5 Then
            LogAdd("Неправильный текст") : Exit Sub
        End If

        ' Lines may end in CR LF, LF alone or CR alone; all become CR before the split.
        Dim s As String = t.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
        Dim Strs As String() = s.Split(CChar(vbCr))

        If Strs Is Nothing OrElse Strs.Length < 1 Then
            LogAdd("Неправильный текст") : Exit Sub
        End If

        ' The list is emptied before parsing, so a text with no valid lines leaves no chapters
        ' rather than the old ones.
        P.K = 0 : P.N = 0 : ReDim P.Lst(0)

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim L As Single = CSng(Strs.Length)
        For Cp As Integer = 0 To CInt(L - 1)
            Dim Str As String = Strs(Cp)
            ' The first colon splits the line: the length never holds one, the name may.
            Dim dl As Integer = Str.IndexOf(":")
            If dl > 0 Then
                Dim Tstr As String = Str.Substring(0, dl).Trim()
                Dim Nstr As String = Str.Substring(dl + 1).Trim()
                ' Val reads only the leading number, so a length with a non-numeric prefix becomes
                ' 0 and the next test drops it. The comma is swapped for a dot so that "125,5"
                ' reads as 125.5.
                Dim d As Single = Val(Tstr.Replace(",", "."))

                ' Lengths of 5 or less are rejected, and so are lines with an empty name.
                If d > 5 And Nstr <> "" Then
                    P.K = P.K + 1
                    ' The array grows by one for each accepted line, which keeps the last slot
                    ' index equal to P.K.
                    ReDim Preserve P.Lst(P.K)
                    P.Lst(P.K).Len = d
                    P.Lst(P.K).Inf = Nstr
                    P.Lst(P.K).pr = True
                End If
            End If
            Str = Nothing
        Next
        ' The total counts every split line, blank ones included.
        LogAdd("Добавлено " & P.K & " из " & L)

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        L = 0 : P.Lst(0).Len = 0
        ' L is reused here as a running total: a chapter's start is the sum of Len over the slots
        ' before it. With lengths 100 and 250, the starts are TimeConv(0) and TimeConv(100),
        ' because slot 0 contributes 0.
        For Cp As Integer = 1 To P.K
            L = L + P.Lst(Cp - 1).Len
            P.Lst(Cp).Start = TimeConv(L)
        Next

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        ListOut()
    End Sub

    ''' <summary>
    ''' Sel is a zero-based list position; the default -1 leaves no row selected.
    ''' </summary>
    Private Sub ListOut(Optional ByVal Sel As Integer = -1)
        CLB.Items.Clear()
        ' The items are cleared first, so an empty list shows nothing at all.
        If P.K < 1 Then
            Exit Sub
        End If
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        For Cp As Integer = 1 To P.K
            ' The length is padded to four integer digits and three decimals, so 125.5 shows as
            ' "0125.500".
            Dim Str As String = String.Format("{0}  [{1:0000.000}]  {2}", P.Lst(Cp).Start, P.Lst(Cp).Len, P.Lst(Cp).Inf)
            ' List row i corresponds to P.Lst(i + 1), and its check box mirrors pr.
            CLB.Items.Add(Str, P.Lst(Cp).pr)
        Next

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        If Sel >= 0 Then CLB.SelectedIndex = Sel
    End Sub

    ''' <summary>
    ''' Generates kol chapters of LenM minutes each, named "0001", "0002" and so on. With kol 3 and
    ''' LenM 10, every Len is 600 and the starts are TimeConv(0), TimeConv(600) and TimeConv(1200).
    ''' </summary>
    Public Sub AutoList(ByVal kol As Integer, ByVal LenM As Integer)
        Dim Cp As Integer, Ln As Integer

        P.K = 0 : P.N = 0 : ReDim P.Lst(0)
        P.K = kol : P.N = 0 : ReDim P.Lst(P.K)

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Ln = 0 : P.Lst(0).Len = 0
        For Cp = 1 To P.K
            P.Lst(Cp).Inf = Format(Cp, "0000")
            P.Lst(Cp).Len = LenM * 60
            P.Lst(Cp).pr = True
            ' Ln adds the previous slot's length; slot 0 is 0, so the first chapter starts at 0.
            Ln = Ln + P.Lst(Cp - 1).Len
            P.Lst(Cp).Start = TimeConv(Ln)
        Next

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        ListOut()
    End Sub

    Private Sub TextFromFile()
        ' Cancelling the dialog leaves the current list unchanged.
        If OFD1.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' A read failure is logged and the existing list stays as it was.
        Try
            Dim s As String = IO.File.ReadAllText(OFD1.FileName)
            TextToList(s)
        Catch ex As Exception
            LogAdd(ex.Message)
        End Try
    End Sub

    Private Sub TextFromCB()
        If My.Computer.Clipboard.ContainsText Then
            TextToList(My.Computer.Clipboard.GetText())
        Else
            LogAdd("В буфере нет текста")
        End If
    End Sub


    ''' <summary>
    ''' When open is True, the file is written first and then handed to the external tool.
    ''' </summary>
    Private Sub CrPOD(Optional ByVal open As Boolean = False)
        P.Name = TextBox1.Text
        P.Artist = TextBox2.Text
        P.Album = TextBox3.Text

        ' The checks run in order and each one stops with a log message before anything is
        ' written.
        If P.Name = "" Then LogAdd("Название не введено") : Exit Sub
        If P.File = "" Or P.Folder = "" Then LogAdd("Книга не выбрана") : Exit Sub
        If P.K < 1 Then LogAdd("Нет глав") : Exit Sub

        ' A cover is required: its file must exist and both stored dimensions must be at least 5.
        If P.Cover <> "" Then
            If Not IO.File.Exists(P.Cover) OrElse P.Cov_H < 5 OrElse P.Cov_W < 5 Then
                LogAdd("Нет обложки") : Exit Sub
            End If
        Else
            LogAdd("Нет обложки") : Exit Sub
        End If

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        P.N = 0
        ' P.N is written as editpointcount, so it must equal the number of Editpoint sections the
        ' loop below emits.
        For Cp As Integer = 1 To P.K
            If P.Lst(Cp).pr Then P.N = P.N + 1
        Next
        If P.N < 1 Then LogAdd("Нет выбранных глав") : Exit Sub

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim s As String = "[Podcast]"
        s = s & vbNewLine & "altfolder1=" & P.Folder
        s = s & vbNewLine & "basename=" & P.Name
        s = s & vbNewLine & "audiofile=" & P.File
        s = s & vbNewLine & "artwork=" & P.Cover
        s = s & vbNewLine & "addImages=false"
        s = s & vbNewLine & "imgwidth=" & P.Cov_W
        s = s & vbNewLine & "imgheight=" & P.Cov_H
        s = s & vbNewLine & "editpointcount=" & P.N
        Dim Cnt As Integer = 0
        Dim Sm As Single = 0
        For Cp As Integer = 1 To P.K
            ' The NumericUpDown value divided by 100 is added once per chapter, whether or not it
            ' is checked. With slot 0 at 0, lengths 300 and 200 and a value of 50, chapter 1
            ' starts at 0.5 and chapter 2 at 0.5 + 300 + 0.5 = 301.
            Sm = Sm + P.Lst(Cp - 1).Len + Convert.ToSingle(NumericUpDown1.Value / 100)
            ' An unchecked chapter writes no section, but its length still advances Sm, so the
            ' next checked chapter keeps its true start.
            If P.Lst(Cp).pr Then
                Cnt = Cnt + 1
                s = s & vbNewLine & vbNewLine & vbNewLine & "[Editpoint_" & Cnt & "]"
                s = s & vbNewLine & "start=" & TimeConv(Sm)
                s = s & vbNewLine & "chapter=" & P.Lst(Cp).Inf
            End If
        Next
        s = s & vbNewLine & vbNewLine & "[metadata]"
        s = s & vbNewLine & "©nam=" & P.Name
        s = s & vbNewLine & "©ART=" & P.Artist
        s = s & vbNewLine & "aART=" & P.Artist
        s = s & vbNewLine & "©wrt="
        s = s & vbNewLine & "©alb=" & P.Album
        s = s & vbNewLine & "©gen=Audiobook"
        s = s & vbNewLine & "©cmt="
        s = s & vbNewLine & "©day="
        s = s & vbNewLine
        s = s & vbNewLine & "trkn=@0000000100010000"

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim pfn As String = P.FFlNm & ".pod"
        Dim fl As Integer = FreeFile()
        ' Output mode replaces any existing file of that name.
        FileOpen(fl, pfn, OpenMode.Output)
        PrintLine(fl, s)
        FileClose(fl)
        LogAdd("Создан файл " & pfn)

        If Not open Then
            Exit Sub
        End If

        Dim bfn As String = ""
        Dim ky As String = My.Computer.Registry.CurrentUser.Name & "\Software\SAA_Gen"
        ' GetValue returns Nothing when the key itself is missing, and CStr turns that into "".
        ' The default path applies only when the key exists but the value does not.
        bfn = CStr(My.Computer.Registry.GetValue(ky, "SSA_path", "C:\Program Files\Slideshow Assembler\SSA.exe"))

        ' When no stored path exists, the user is asked for the executable and the choice is saved
        ' for later runs.
        If Not IO.File.Exists(bfn) Then
            OFD2.Filter = "SSA.exe|SSA.exe"
            If OFD2.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            bfn = OFD2.FileName : My.Computer.Registry.SetValue(ky, "SSA_path", bfn, Microsoft.Win32.RegistryValueKind.String)
        End If

        ' cmd /K keeps the window open after the tool exits. The extra outer quote pair is needed
        ' because cmd strips the first and last quote from a command line that begins with a
        ' quote.
        s = String.Format("cmd /U /K """"{0}"" -qb ""{1}""""", bfn, pfn)
        Shell(s, AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' The source file must still exist on disk, not just be selected.
        If P.File = "" OrElse Not IO.File.Exists(P.FFlNm) Then LogAdd("Книга не выбрана / не найдена") : Exit Sub

        Dim bfn, ky As String
        bfn = ""
        ky = My.Computer.Registry.CurrentUser.Name & "\Software\SAA_Gen"
        bfn = CStr(My.Computer.Registry.GetValue(ky, "mp4box_path", ""))

        If Not IO.File.Exists(bfn) Then
            OFD2.Filter = "MP4Box.exe|MP4Box.exe"
            If OFD2.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            bfn = OFD2.FileName : My.Computer.Registry.SetValue(ky, "mp4box_path", bfn, Microsoft.Win32.RegistryValueKind.String)
        End If

        Dim s As String
        s = String.Format("cmd /U /K """"{0}"" -add ""{1}"" -ipod ""{2}""""", bfn, P.FFlNm, P.FFlNm & ".ipod.m4a")
        ' P switches to the new file name as soon as the tool is started. Later .pod, .cue and
        ' .txt files are named after it even though Shell does not wait for the tool to finish.
        P.FFlNm = P.FFlNm & ".ipod.m4a" : P.File = P.File & ".ipod.m4a"
        Label1.Text = P.FFlNm

        Shell(s, AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Unlike CrPOD, this needs no cover or album.
    ''' </summary>
    Private Sub CrCUE()
        P.Name = TextBox1.Text
        P.Artist = TextBox2.Text

        If P.Name = "" Then LogAdd("Название не введено") : Exit Sub
        If P.File = "" Or P.Folder = "" Then LogAdd("Книга не выбрана") : Exit Sub
        If P.K < 1 Then LogAdd("Нет глав") : Exit Sub

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        P.N = 0
        For Cp As Integer = 1 To P.K
            If P.Lst(Cp).pr Then P.N = P.N + 1
        Next
        If P.N < 1 Then LogAdd("Нет выбранных глав") : Exit Sub

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim s As String = "PERFORMER """ & P.Artist & """"
        s = s & vbNewLine & "TITLE """ & P.Name & """"
        ' P.File is the bare file name, so the sheet refers to audio in its own folder, which is
        ' where it is written.
        s = s & vbNewLine & "FILE """ & P.File & """ WAVE"
        Dim Cnt As Integer = 0
        Dim Sm As Single = 0
        For Cp As Integer = 1 To P.K
            ' The offset and start rule are the same as in CrPOD.
            Sm = Sm + P.Lst(Cp - 1).Len + Convert.ToSingle(NumericUpDown1.Value / 100)
            If P.Lst(Cp).pr = True Then
                Cnt = Cnt + 1
                ' Tracks are numbered 01, 02 and so on over checked chapters only.
                s = s & vbNewLine & "  TRACK " & Format(Cnt, "00") & " AUDIO"
                s = s & vbNewLine & "    TITLE """ & P.Lst(Cp).Inf & """"
                s = s & vbNewLine & "    INDEX 01 " & TimeConv_2(Sm, Time_Conv_Type.cue)
            End If
        Next

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim pfn As String = P.FFlNm & ".cue"
        Dim fl As Integer = FreeFile()
        FileOpen(fl, pfn, OpenMode.Output)
        PrintLine(fl, s)
        FileClose(fl)
        LogAdd("Создан файл " & pfn)
    End Sub

    ''' <summary>
    ''' Writes one "length:name" line per checked chapter, in the form TextToList reads back.
    ''' </summary>
    Private Sub SaveTXT()
        If P.K < 1 Then LogAdd("Нет глав") : Exit Sub
        If P.File = "" Or P.Folder = "" Then LogAdd("Книга не выбрана") : Exit Sub
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        P.N = 0
        For Cp As Integer = 1 To P.K
            If P.Lst(Cp).pr Then P.N = P.N + 1
        Next
        If P.N < 1 Then LogAdd("Нет выбранных глав") : Exit Sub

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim s As String = ""

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim tl(P.N) As Trk_S
        Dim Cnt As Integer = 0
        For Cp As Integer = 1 To P.K
            If P.Lst(Cp).pr Then
                Cnt = Cnt + 1
                ' The offset is added once per checked entry.
                tl(Cnt).Len = P.Lst(Cp).Len + Convert.ToSingle(NumericUpDown1.Value / 100)
                tl(Cnt).Inf = P.Lst(Cp).Inf
            Else
                ' An unchecked chapter's length is folded into the latest checked one. Before the
                ' first checked chapter, Cnt is 0, so those lengths go to slot 0, which is never
                ' written. For example, 100 checked, 50 unchecked and 200 checked, with no offset,
                ' give "150:A" and "200:B".
                tl(Cnt).Len = tl(Cnt).Len + P.Lst(Cp).Len
            End If
        Next
        For Cp As Integer = 1 To P.N
            ' The length is formatted with the current culture and may contain a comma, which
            ' TextToList turns back into a dot.
            s = s & vbNewLine & tl(Cp).Len & ":" & tl(Cp).Inf
        Next
        ' Drops the leading two-character line break; P.N is at least 1, so the string is never
        ' shorter than that.
        s = s.Remove(0, 2)

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim pfn As String = P.FFlNm & ".txt"
        ' Encoding.Unicode writes UTF-16 with a byte order mark and overwrites any existing file.
        IO.File.WriteAllText(pfn, s, System.Text.Encoding.Unicode)
        LogAdd("Создан файл " & pfn)
    End Sub

    Private Sub Help_()
        Dim fn As String
        Dim s As String
        Try
            fn = My.Application.Info.DirectoryPath & "\SSA_Gen_Info.htm"
            ' DirectoryPath may already end in a backslash, for example at a drive root. This
            ' removes the doubled one but keeps the leading pair of a network path (\\server\share).
            fn = fn.Substring(0, 1) & fn.Substring(1).Replace("\\", "\")
            ' Any failure, including a missing file, shows a placeholder heading instead of the
            ' help page.
            s = IO.File.ReadAllText(fn)
        Catch ex As Exception
            s = "<h3>Файл не найден</h3>"
        End Try

        WebBrowser1.DocumentText = s
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TextFromCB()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextFromFile()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ky As String, kol As Integer
        ky = My.Computer.Registry.CurrentUser.Name & "\Software\SAA_Gen"
        ' A value that is missing but whose key exists falls back to 0; the count goes up once per
        ' form load.
        kol = Val(My.Computer.Registry.GetValue(ky, "StartKol", 0))
        kol = kol + 1 : Kol_Start = kol
        My.Computer.Registry.SetValue(ky, "StartKol", kol, Microsoft.Win32.RegistryValueKind.DWord)

        ' P is reinitialised before any handler can read it.
        P = POD_INI()
        Me.Text = PrInfTxt : Label7.Text = PrInfTxt
    End Sub

    Private Sub CLB_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CLB.ItemCheck
        ' List rows skip slot 0, hence the +1.
        Dim indx As Integer = e.Index + 1
        ' CBool maps Unchecked to False and any other state to True.
        P.Lst(indx).pr = CBool(e.NewValue)
    End Sub

    Private Sub CLB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CLB.SelectedIndexChanged
        TB_Edit.Text = ""
        Dim Cp As Integer = CLB.SelectedIndex + 1
        ' With no row selected, SelectedIndex is -1, so Cp is 0 and the edit box stays empty.
        If Cp < 1 Or Cp > P.K Then Exit Sub
        TB_Edit.Text = P.Lst(Cp).Inf
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Cp As Integer = CLB.SelectedIndex + 1
        ' Empty text is ignored, so a name cannot be cleared this way.
        If Cp < 1 Or Cp > P.K Or TB_Edit.Text = "" Then Exit Sub

        P.Lst(Cp).Inf = TB_Edit.Text
        ' Redraws the list and reselects the same row.
        ListOut(Cp - 1)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dialog1.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If OFD0.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim fl As New IO.FileInfo(OFD0.FileName)
        Label1.Text = fl.FullName
        ' P.File keeps the bare name, P.Folder the directory and P.FFlNm the full path; every
        ' output file name is built from P.FFlNm.
        P.File = fl.Name : P.Folder = fl.DirectoryName : P.FFlNm = fl.FullName
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        CrPOD()
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        CrPOD(True)
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The help text is reloaded each time the second tab is shown.
        If TabControl1.SelectedIndex = 1 Then Help_()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://software.example/vf2/soft.aspx?id=SSA_Gen&ver=" & My.Application.Info.Version.ToString & "&k=" & Kol_Start)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://software.example/vf2/Soft.aspx")
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        CrCUE()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        SaveTXT()
    End Sub

    Private Sub ВыделитьВсеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВыделитьВсеToolStripMenuItem.Click
        If P.K < 1 Then Exit Sub
        For Cp As Integer = 1 To P.K
            P.Lst(Cp).pr = True
        Next
        ListOut()
    End Sub

    Private Sub ИнвертироватьВыделениеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ИнвертироватьВыделениеToolStripMenuItem.Click
        If P.K < 1 Then Exit Sub
        For Cp As Integer = 1 To P.K
            P.Lst(Cp).pr = Not P.Lst(Cp).pr
        Next
        ListOut()
    End Sub

    Private Sub СуммаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СуммаToolStripMenuItem.Click
        ' The total covers slots 1 to P.K only, so it leaves out the slot 0 lead-in and the offset
        ' the writers add.
        If P.K < 1 Then Exit Sub

        Dim Sm As Single = 0
        For Cp As Integer = 1 To P.K
            Sm = Sm + P.Lst(Cp).Len
        Next
        Dim s As String = "Общая продолжительность:"
        s = s & vbNewLine & Sm & " сек"
        s = s & vbNewLine & TimeConv_2(Sm, Time_Conv_Type.pod)
        s = s & vbNewLine & TimeConv_2(Sm, Time_Conv_Type.cue)
        s = s & vbNewLine & vbNewLine & P.K & " глав"
        MsgBox(s, MsgBoxStyle.Information)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If OFD3.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim fn As String = OFD3.FileName
        Try
            Dim bmp As New Bitmap(fn)
            ' Only the dimensions are kept; disposing the bitmap releases the file, and the
            ' picture box loads the image from the path by itself.
            P.Cover = fn : P.Cov_H = bmp.Height : P.Cov_W = bmp.Width
            bmp.Dispose() : Label5.Text = "[" & P.Cov_W & "x" & P.Cov_H & "] " & fn
            PictureBox1.ImageLocation = fn
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' On failure the cover is cleared, so CrPOD then reports that no cover is set.
            P.Cover = "" : P.Cov_H = 0 : P.Cov_W = 0 : Label5.Text = "Обложка не выбрана"
        End Try
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ScanFile.ShowDialog()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            ' The relative name resolves against the working directory, and any failure is shown
            ' in a message box.
            Process.Start("SSA_Gen_Info.htm")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start("SSA_Gen_Version.htm")
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' OrElse keeps the dialog from opening on an empty list; the list is redrawn only on OK.
        If P.K < 1 OrElse Dialog2.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ListOut()
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Process.Start("http://rutracker.org/forum/viewtopic.php?t=1296948")
    End Sub

    Private Sub ОтчиститьЛОГToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОтчиститьЛОГToolStripMenuItem.Click
        LogVw.Items.Clear()
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Process.Start("http://software.example/downloads/SSA_neroAac_mp4box.rar")
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If P.File = "" OrElse Not IO.File.Exists(P.FFlNm) Then LogAdd("Книга не выбрана / не найдена") : Exit Sub

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim s As String = ""
        Dim tl As Single = 0, dur As Single = 0
        Try
            Dim mi As New MediaInfo()
            mi.Open(P.FFlNm)

            ' Each Inform option replaces the template for the next Inform call. Only non-empty
            ' tags overwrite the text boxes.
            mi.Option_("Inform", "General;%Performer%")
            s = mi.Inform().Trim()
            If s <> "" Then TextBox2.Text = s

            mi.Option_("Inform", "General;%Album%")
            s = mi.Inform().Trim()
            If s <> "" Then TextBox3.Text = s

            mi.Option_("Inform", "General;%Title%")
            s = mi.Inform().Trim()
            If s <> "" Then TextBox1.Text = s

            mi.Option_("Inform", "General;%Duration%")
            ' The duration is in milliseconds, so it is divided by 1000; Val gives 0 when it is
            ' empty.
            dur = Val(mi.Inform) / 1000
            ' "0" means the file has no menu stream; the list is left untouched in that case.
            s = mi.Count_Get(MediaInfo.StreamKind.Menu, 0)
            If s = "0" Then
                LogAdd("Раздел Menu не найден (s=0)")
                mi.Close() : mi = Nothing
                Exit Sub
            End If

            mi.Option_("Inform", "Menu")
            s = mi.Get_(MediaInfo.StreamKind.Menu, 0, "Inform", MediaInfo.InfoKind.Text, MediaInfo.InfoKind.Name)
            mi.Close() : mi = Nothing
        Catch ex As Exception
            LogAdd(ex.Message)
            Exit Sub
        End Try
        If s = "" Then
            LogAdd("Раздел Menu не найден (s='')")
            Exit Sub
        End If

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim Strs() As String
        Dim Str, tst, snm As String
        Dim vl As Single
        Try
            Strs = s.Split(CChar(vbCr))

            ' The old list is cleared only after a menu text has been obtained.
            P.K = 0 : P.N = 0 : ReDim P.Lst(0)

            Dim cnt As Integer = 0
            For cp As Integer = 0 To Strs.Length - 1
                Str = Strs(cp).Trim()
                ' Shorter lines are skipped. The first 12 characters are taken as the time text,
                ' and at least three more must follow.
                If Str.Length >= 15 Then
                    cnt = cnt + 1
                    tst = Str.Substring(0, 12) : vl = TimeStr_To_Sec(tst)
                    Str = Str.Remove(0, 12).Trim()
                    ' After the time, the next two characters are skipped. An empty name becomes
                    ' the running number "001", "002" and so on; Mid gives "" when nothing follows.
                    snm = Mid(Str, 3).Trim()
                    If snm <> "" Then
                        ' The name is turned back into bytes with the system default code page and
                        ' decoded as UTF-8, so text whose UTF-8 bytes were read as ANSI comes out
                        ' right.
                        snm = System.Text.Encoding.UTF8.GetString(System.Text.Encoding.Default.GetBytes(snm))
                    Else
                        snm = Format(cnt, "000")
                    End If

                    P.K = P.K + 1
                    ReDim Preserve P.Lst(P.K)
                    ' Start keeps the original time text. Len holds the start value for now and is
                    ' converted into a length below.
                    P.Lst(P.K).Start = tst
                    P.Lst(P.K).Len = vl
                    P.Lst(P.K).Inf = snm
                    P.Lst(P.K).pr = True
                End If
            Next
            LogAdd("Добавлено " & P.K)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            tl = 0
            ' Each start is turned into a length by subtracting the running total of the lengths
            ' so far. Slot 0 becomes the gap before the first chapter. With starts 0, 300 and 900
            ' and dur 1200, the lengths are 0, 300, 600 and 300.
            For cp As Integer = 0 To P.Lst.Length - 2
                P.Lst(cp).Len = P.Lst(cp + 1).Len - tl
                tl = tl + P.Lst(cp).Len
            Next
            ' The last chapter runs to the end of the total duration.
            P.Lst(P.Lst.Length - 1).Len = dur - tl
        Catch ex As Exception
            LogAdd(ex.Message)
            Exit Sub
        End Try

        ListOut()
    End Sub
End Class
