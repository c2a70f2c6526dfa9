' Collects audio files (.mp3, .mp4, .m4a, .m4b) from a file dialog, a folder dialog or a
' drag-and-drop onto the grid. It reads each file's duration and title with MediaInfo and lists
' them as grid rows. Every source first fills the shared FList/FLK buffer, then calls AddToList,
' which reads only that buffer. So the buffer must be reset and filled before each AddToList call.
' OK turns the rows into "seconds:text" lines and passes them to Form1.TextToList.
Imports System.IO

Public Class ScanFile
    ''' <summary>
    ''' FList is 1-based: slot 0 is never read, and entries 1..FLK hold the pending file paths.
    ''' </summary>
    Private FList() As String
    Private FLK As Integer = 0

#Region "Кнопки OK и Cansel - OK приводит к записи данных в Form1"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OUT_INF()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub OUT_INF()
        Dim C As Integer = LstVw.Rows.Count, sn As String, tl As String, rs As String, L As Single
        Dim V As Byte
        If C < 1 Then Exit Sub

        ' V picks the grid column used as text: 3 is the title, 2 is the file name without
        ' extension, and 0 is the row number.
        Select Case Me.ComboBox1.SelectedIndex
            Case 0 : V = 3 ' Tl
            Case 1 : V = 2 ' Ar
            Case 2 : V = 0 ' Nm
        End Select

        sn = "" : tl = "" : rs = ""
        For I As Integer = 0 To C - 1
            tl = LstVw.Rows(I).Cells(V).Value
            sn = LstVw.Rows(I).Cells(4).Value 'Ln
            ' Only rows whose duration string is 12 characters long are exported, matching the
            ' filter AddToList applies. Column 5 holds milliseconds, so 205500 becomes the line
            ' "205.5:Title".
            If sn.Length = 12 Then
                L = LstVw.Rows(I).Cells(5).Value / 1000
                rs = rs & L & ":" & tl & vbCrLf
            End If
        Next

        ' Trim removes the trailing CrLf left by the last line.
        Form1.TextToList(rs.Trim)
    End Sub

#End Region

    Private Sub ScanFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If OFD1.ShowDialog = DialogResult.OK Then

            ' Resetting the buffer makes this selection replace the previous one instead of adding
            ' to it.
            ReDim FList(0)
            FLK = 0

            For Each FNm As String In OFD1.FileNames
                FLK += 1
                ReDim Preserve FList(FLK)
                FList(FLK) = FNm
            Next

            AddToList()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If FBD1.ShowDialog = DialogResult.OK Then

            ReDim FList(0)
            FLK = 0

            Me.ScanFolder(New DirectoryInfo(FBD1.SelectedPath))
            AddToList()
        End If
    End Sub

    ''' <summary>
    ''' Recursive, and it only appends to FList and never resets it, so callers clear the buffer
    ''' first. The extension test is case-insensitive.
    ''' </summary>
    Private Sub ScanFolder(ByVal fn As System.IO.DirectoryInfo)
        Dim ext As String
        For Each iFile As System.IO.FileInfo In fn.GetFiles()
            ext = iFile.Extension.ToLower
            Select Case ext
                Case ".mp3", ".mp4", ".m4a", ".m4b"
                    FLK += 1
                    ReDim Preserve FList(FLK)
                    FList(FLK) = iFile.FullName
            End Select
        Next
        For Each iDir As System.IO.DirectoryInfo In fn.GetDirectories()
            Me.ScanFolder(iDir)
        Next
    End Sub

    Private Sub AddToList()
        If FLK < 1 Then Exit Sub
        ' D offsets numbering so new rows continue after existing ones. Each skipped file
        ' decrements D to keep numbers consecutive. With 5 rows present, file 1 gets "006"; if
        ' file 2 is skipped, file 3 gets 3+4, shown as "007".
        Dim D As Integer = Me.LstVw.Rows.Count

        Dim Fn As String
        Dim L, ln, tl As String

        Dim MN As New MediaInfo
        Dim FI As FileInfo

        For I As Integer = 1 To FLK
            Fn = FList(I)
            FI = New FileInfo(Fn)
            If FI.Exists Then
                MN.Open(Fn)
                MN.Option_("Inform", "General;%Duration/String3%")
                L = MN.Inform
                MN.Option_("Inform", "General;%Duration%")
                ln = MN.Inform
                MN.Option_("Inform", "General;%Title%")
                tl = MN.Inform
                MN.Close()
                If L.Length = 12 Then
                    ' Columns are number, full path, name without extension, title, duration
                    ' string and duration in milliseconds.
                    Me.LstVw.Rows.Add(Format(I + D, "000"), Fn, FI.Name.Replace(FI.Extension, ""), tl, L, ln)
                Else
                    D -= 1
                End If
            Else
                D -= 1
            End If
        Next
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.LstVw.Rows.Clear()
    End Sub

#Region "Drag and Drop"
    Private Sub LstVw_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LstVw.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub LstVw_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LstVw.DragDrop
        AddFromDragDrop(e.Data.GetData(DataFormats.FileDrop, True))
    End Sub


    Private Sub AddFromDragDrop(ByVal f() As String)
        Dim ext As String
        Dim Cnt As Integer = f.Length
        If Cnt < 0 Then Exit Sub

        ' Loose files are gathered in a separate 1-based list. Each dropped folder resets FList
        ' and is added immediately, so folder contents land in the grid before loose files.
        Dim L(0) As String
        Dim L_k As Integer = 0

        For Each iFile As String In f
            If IO.File.Exists(iFile) Then
                Dim F1 As New FileInfo(iFile)
                ext = F1.Extension.ToLower
                Select Case ext
                    Case ".mp3", ".mp4", ".m4a", ".m4b"
                        L_k += 1
                        ReDim Preserve L(L_k)
                        L(L_k) = iFile
                End Select
            ElseIf IO.Directory.Exists(iFile) Then
                ReDim FList(0)
                FLK = 0
                Me.ScanFolder(New DirectoryInfo(iFile))
                Me.AddToList()
            End If
        Next

        If L_k > 0 Then
            ' The loose-file list replaces the buffer only after all folders have been processed.
            FList = L
            FLK = L_k
            Me.AddToList()
        End If

    End Sub
#End Region

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim C As Integer = LstVw.Rows.Count, F As String
        If C = 0 Then Exit Sub
        ' Switches to four-digit numbers once there are more than 999 rows.
        F = "000" : If C > 999 Then F = "0000"
        For I As Integer = 0 To C - 1
            LstVw.Rows(I).Cells(0).Value = Format(I + 1, F)
        Next
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim C As Integer = LstVw.Rows.Count
        Dim rs As String

        If C = 0 Then
            rs = "Список пуст"
        Else
            rs = "Файлов: " & C

            Dim t As Single = 0, R As String

            For I As Integer = 0 To C - 1
                R = LstVw.Rows(I).Cells(4).Value 'Ln
                If R.Length = 12 Then
                    ' Parses the string as HH:MM:SS.mmm. For example, "01:02:03.500" gives
                    ' (1*60+2)*60+3+0.5 = 3723.5 seconds.
                    t += (Val(R.Substring(0, 2)) * 60 + Val(R.Substring(3, 2))) * 60 + Val(R.Substring(6, 2)) + Val(R.Substring(9, 3)) / 1000
                End If
            Next
            rs += vbCrLf & "Общая продолжительность:"
            rs += vbCrLf & t & " сек"
            rs += vbCrLf & M_Main.TimeConv(t)
            rs += vbCrLf & M_Main.TimeConv_2(t, M_Main.Time_Conv_Type.cue)
        End If

        MsgBox(rs, MsgBoxStyle.Information)
    End Sub
End Class
