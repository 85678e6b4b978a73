' Helpers that the forms share: string lists and the licence check (General), INI files and
' opening files (TFile), and showing a picture in a picture box (TImage).
Namespace TSSFL.Utility

    Public Module General
        ''' <summary>True when str equals one of the given strings.</summary>
        Public Function InStrings(ByVal str As String, ByVal ParamArray list() As String) As Boolean
            Return Array.IndexOf(list, str) >= 0
        End Function

        ''' <summary>
        ''' Asks the licence server about key for product. "" means the key is valid, and the
        ''' licence fields are then filled in; otherwise they are left empty and the answer is an
        ''' error code: ERR_KEY, ERR_CONN, ERR_TIME or ERR_PCS.
        ''' </summary>
        Public Function VerifyLicense(ByVal key As String, ByVal product As String, ByRef company As String, ByRef user As String, ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            company = "" : user = "" : type = "" : pcs = "" : expire = ""
            Return LicenseServer.Verify(key, product, company, user, type, pcs, expire)
        End Function

        ''' <summary>
        ''' Checks the licence that an earlier online check cached, without the server; the
        ''' answers are those of VerifyLicense.
        ''' </summary>
        Public Function OfflineVerify(ByVal cache As String, ByRef company As String, ByRef user As String, ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            company = "" : user = "" : type = "" : pcs = "" : expire = ""
            Return LicenseServer.VerifyCached(cache, company, user, type, pcs, expire)
        End Function
    End Module

    Public Module TFile
        ''' <summary>The value of key in [section] of an INI file; "" when the file or key is missing.</summary>
        Public Function ReadIni(ByVal path As String, ByVal section As String, ByVal key As String) As String
            If Not IO.File.Exists(path) Then Return String.Empty
            Dim inSection As Boolean = False
            For Each line As String In IO.File.ReadAllLines(path)
                line = line.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso line.Contains("=") Then
                    Dim pos As Integer = line.IndexOf("="c)
                    If String.Equals(line.Substring(0, pos).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return line.Substring(pos + 1).Trim()
                End If
            Next
            Return String.Empty
        End Function

        ''' <summary>Opens a file with the program the system gives it, or a folder in the file manager.</summary>
        Public Sub ExecFileFolder(ByVal path As String)
            Process.Start(path)
        End Sub
    End Module

    Public Module TImage
        ''' <summary>
        ''' Loads file into pb, which keeps it in ImageLocation; a picture larger than the box is
        ''' shrunk to fit, a smaller one is centred at its own size.
        ''' </summary>
        Public Sub FitlyDisplayImage(ByVal pb As PictureBox, ByVal file As String)
            pb.Load(file)
            If pb.Image.Width > pb.ClientSize.Width OrElse pb.Image.Height > pb.ClientSize.Height Then
                pb.SizeMode = PictureBoxSizeMode.Zoom
            Else
                pb.SizeMode = PictureBoxSizeMode.CenterImage
            End If
        End Sub
    End Module

End Namespace
