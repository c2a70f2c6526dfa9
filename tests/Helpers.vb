''' <summary>Drives the program as a user would: the main window and the answers to its dialogs.</summary>
Module Helpers
    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Public Const Key As String = "HKEY_CURRENT_USER\Software\SAA_Gen"

    ''' <summary>The main window (My.Forms' default instance), shown.</summary>
    Public Function Main() As Form1
        Dim f As Form1 = SSA_Gen.My.MyProject.Forms.Form1
        If Not f.Visible Then f.Show()
        Return f
    End Function

    Public Function LastLog(ByVal f As Form1) As String
        Return CStr(f.LogVw.Items(f.LogVw.Items.Count - 1))
    End Function

    Public Function Data(ByVal name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name)
    End Function

    ''' <summary>A new empty folder, without spaces in its path (the cmd stand-in needs that).</summary>
    Public Function NewDir() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "ssagen_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>Answers the next modal dialog: types the path into a file dialog and presses Open,
    ''' or, without a path, presses the dialog's first button (a message box's OK).</summary>
    Public Sub Answer(Optional ByVal file As String = Nothing)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal)
                               If d Is Nothing Then Exit Sub
                               t.Stop()
                               Dim cs As Control() = All(d).ToArray()
                               If file IsNot Nothing Then
                                   cs.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                               End If
                               cs.OfType(Of Button)().First(Function(b) file Is Nothing OrElse b.Text = "Open").PerformClick()
                           End Sub
        t.Start()
    End Sub

    Private Iterator Function All(ByVal c As Control) As IEnumerable(Of Control)
        For Each x As Control In c.Controls
            Yield x
            For Each y As Control In All(x)
                Yield y
            Next
        Next
    End Function

    ''' <summary>Drops files and folders on ScanFile's list, as a drag from the file manager does.</summary>
    Public Sub Drop(ByVal s As ScanFile, ByVal ParamArray files As String())
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s.LstVw, {e})
    End Sub

    ''' <summary>Chooses the book through Button5 and, when given, the cover through Button12.</summary>
    Public Sub ChooseBook(ByVal f As Form1, ByVal book As String, Optional ByVal cover As String = Nothing)
        Answer(book) : f.Button5.PerformClick()
        If cover IsNot Nothing Then Answer(cover) : f.Button12.PerformClick()
    End Sub

    ''' <summary>A JPEG of the given size.</summary>
    Public Function Jpeg(ByVal dir As String, ByVal w As Integer, ByVal h As Integer) As String
        Dim fn As String = Path.Combine(dir, "cover.jpg")
        Using b As New Bitmap(w, h)
            b.Save(fn, Imaging.ImageFormat.Jpeg)
        End Using
        Return fn
    End Function

    ''' <summary>A book of three chapters (100, 20 and 50 s) in a new folder, chosen with a 40x30 cover
    ''' and named "Книга"; returns the book's path.</summary>
    Public Function ThreeChapters(ByVal f As Form1) As String
        Dim d As String = NewDir()
        Dim book As String = Path.Combine(d, "book.m4b")
        File.WriteAllText(book, "")
        ChooseBook(f, book, Jpeg(d, 40, 30))
        f.TextBox1.Text = "Книга" : f.TextBox2.Text = "Автор"
        f.NumericUpDown1.Value = 0
        f.TextToList("100:Один" & vbCrLf & "20:Два" & vbCrLf & "50:Три")
        Return book
    End Function

    ''' <summary>Puts stubs/ on PATH, as the README's start command does; returns its path.</summary>
    Public Function UseStubs() As String
        Dim s As String = Path.Combine(Root, "stubs")
        Environment.SetEnvironmentVariable("PATH", s & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return s
    End Function

    ''' <summary>Waits up to 10 s for a file that a started program writes.</summary>
    Public Function WaitFor(ByVal fn As String) As Boolean
        For i As Integer = 1 To 100
            If File.Exists(fn) AndAlso New FileInfo(fn).Length > 0 Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function
End Module
