Module M_Main
    ''' <summary>One chapter: start "HH:MM:SS.mmm", length in seconds, name, checked.</summary>
    Public Structure Trk_S
        Public Start As String
        Public Len As Single
        Public Inf As String
        Public pr As Boolean
    End Structure

    ''' <summary>The project: book, cover and chapters. Lst is 1-based, Lst(0) holds only a length.</summary>
    Public Structure POD_S
        Public Name, Artist, Album, File, Folder, FFlNm, Cover As String
        Public Cov_W, Cov_H, K, N As Integer
        Public Lst() As Trk_S
    End Structure

    Public Enum Time_Conv_Type
        pod
        cue
    End Enum

    Public P As POD_S

    Public PrInfTxt As String = "SSA_Gen v" & My.Application.Info.Version.ToString

    Public Function POD_INI() As POD_S
        Dim r As POD_S
        r.Name = "" : r.Artist = "" : r.Album = ""
        r.File = "" : r.Folder = "" : r.FFlNm = "" : r.Cover = ""
        r.Cov_W = 0 : r.Cov_H = 0 : r.K = 0 : r.N = 0
        ReDim r.Lst(0)
        Return r
    End Function

    ''' <summary>Seconds as the POD start "HH:MM:SS.mmm": 3723.5 gives "01:02:03.500".</summary>
    Public Function TimeConv(ByVal t As Single) As String
        Dim ms As Long = CLng(t * 1000)
        Return String.Format("{0:00}:{1:00}:{2:00}.{3:000}", ms \ 3600000, (ms \ 60000) Mod 60, (ms \ 1000) Mod 60, ms Mod 1000)
    End Function

    ''' <summary>pod gives TimeConv; cue gives "MM:SS:FF" at 75 frames a second: 3723.5 gives "62:03:37".</summary>
    Public Function TimeConv_2(ByVal t As Single, ByVal tp As Time_Conv_Type) As String
        If tp = Time_Conv_Type.pod Then Return TimeConv(t)
        Dim f As Long = Int(t * 75)
        Return String.Format("{0:00}:{1:00}:{2:00}", f \ 4500, (f \ 75) Mod 60, f Mod 75)
    End Function

    ''' <summary>"HH:MM:SS.mmm" back to seconds: "01:02:03.500" gives 3723.5.</summary>
    Public Function TimeStr_To_Sec(ByVal s As String) As Single
        Return (Val(s.Substring(0, 2)) * 60 + Val(s.Substring(3, 2))) * 60 + Val(s.Substring(6, 2)) + Val(s.Substring(9, 3)) / 1000
    End Function
End Module
