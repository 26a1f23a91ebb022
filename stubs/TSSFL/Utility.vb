' Stand-in for the maker's TSSFL utility library: only the members that PDF to HTML calls.
' ReadIni, InStrings and PureAscii do the real work; VerifyLicense and OfflineVerify stand in for
' the licence server, which cannot be had, and always refuse.
Namespace TSSFL.Utility

    Public Module TFile
        ''' <summary>The value of key in [section] of an INI file; empty when the file, section or key is missing.</summary>
        Public Function ReadIni(ByVal path As String, ByVal section As String, ByVal key As String) As String
            If Not IO.File.Exists(path) Then Return String.Empty
            Dim inSection As Boolean = False
            For Each line As String In IO.File.ReadAllLines(path)
                line = line.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso line.Contains("=") Then
                    Dim parts() As String = line.Split(New Char() {"="c}, 2)
                    If String.Equals(parts(0).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return parts(1).Trim()
                End If
            Next
            Return String.Empty
        End Function
    End Module

    Public Module General
        Private Const REFUSED As String = "ERR_KEY"

        ''' <summary>True when value equals one of items.</summary>
        Public Function InStrings(ByVal value As String, ByVal ParamArray items() As String) As Boolean
            Return Array.IndexOf(items, value) >= 0
        End Function

        ''' <summary>True when text holds only ASCII characters.</summary>
        Public Function PureAscii(ByVal text As String) As Boolean
            For Each c As Char In text
                If AscW(c) > 127 Then Return False
            Next
            Return True
        End Function

        ''' <summary>Licence server stand-in: refuses every key and leaves every licence field empty.</summary>
        Public Function VerifyLicense(ByVal key As String, ByVal product As String, ByRef company As String, ByRef user As String, ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            Return OfflineVerify(String.Empty, company, user, type, pcs, expire)
        End Function

        ''' <summary>Licence server stand-in: refuses every cached answer and leaves every licence field empty.</summary>
        Public Function OfflineVerify(ByVal cached As String, ByRef company As String, ByRef user As String, ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            company = String.Empty
            user = String.Empty
            type = String.Empty
            pcs = String.Empty
            expire = String.Empty
            Return REFUSED
        End Function
    End Module

End Namespace
