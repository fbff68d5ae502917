Imports System.Text

''' <summary>
''' The legacy Vietnamese font encodings of imported sheets: text typed in a TCVN3 (ABC, .VnTime)
''' or VNI (VNI-Times) font reads as Latin-1 letters (TCVN3 "Tr­êng", VNI "Tröôøng") and is
''' converted to Unicode ("Trường").
''' </summary>
Partial Module mdlCommon
    Private Const FONT_TCVN3 As String = "TCVN3"
    Private Const FONT_VNI As String = "VNI"

    ''' <summary>The encodings Convert_font knows, for the user to say which the sheet is in.</summary>
    Public Sub getFont(ByVal cbo As ComboBox)
        cbo.Items.Clear()
        cbo.Items.AddRange({FONT_TCVN3, FONT_VNI})
    End Sub

    ''' <summary>Converts every text of the table (or of the view's table) from the encoding named to Unicode, in place.</summary>
    Public Sub Convert_font(ByVal fontName As String, ByVal source As Object)
        Dim dt As DataTable = If(TypeOf source Is DataView, CType(source, DataView).Table, CType(source, DataTable))
        Dim convert As Func(Of String, String) = If(fontName = FONT_VNI, New Func(Of String, String)(AddressOf VniToUnicode), AddressOf Tcvn3ToUnicode)
        For Each r As DataRow In dt.Rows
            For Each c As DataColumn In dt.Columns
                If c.DataType Is GetType(String) AndAlso Not r.IsNull(c) Then r(c) = convert(CStr(r(c)))
            Next
        Next
    End Sub

    ' TCVN3: one byte a letter; the capitals with marks come only as Ă Â Ê Ô Ơ Ư Đ.
    Private ReadOnly mTcvn3 As Dictionary(Of Char, Char) = Pairs(
        "¡¢£¤¥¦§¨©ª«¬­®µ¶·¸¹»¼½¾ÆÇÈÉÊËÌÎÏÐÑÒÓÔÕÖ×ØÜÝÞßáâãäåæçèéêëìíîïñòóôõö÷øùúûüýþ",
        "ĂÂÊÔƠƯĐăâêôơưđàảãáạằẳẵắặầẩẫấậèẻẽéẹềểễếệìỉĩíịòỏõóọồổỗốộờởỡớợùủũúụừửữứựỳỷỹýỵ")

    Private Function Pairs(ByVal legacy As String, ByVal unicode As String) As Dictionary(Of Char, Char)
        Return Enumerable.Range(0, legacy.Length).ToDictionary(Function(i) legacy(i), Function(i) unicode(i))
    End Function

    Private Function Tcvn3ToUnicode(ByVal s As String) As String
        Return New String(s.Select(Function(ch) If(mTcvn3.ContainsKey(ch), mTcvn3(ch), ch)).ToArray())
    End Function

    ' VNI: a vowel followed by a mark letter. The tone marks (grave, hook, tilde, acute, dot below)
    ' are written "øûõùï" after a plain vowel, "àåãáä" after a, e, o meaning a circumflex too,
    ' "èúüéë" after a meaning a breve too; "â" is the circumflex, "ê" the breve; capitals take the
    ' capital marks. ô and ö are ơ and ư; ñ is đ; ì í æ ó ò î are ì í ỉ ĩ ị ỵ.
    Private ReadOnly mVniTones As Char() = {ChrW(&H300), ChrW(&H309), ChrW(&H303), ChrW(&H301), ChrW(&H323)}
    Private ReadOnly mVniSingle As Dictionary(Of Char, Char) = Pairs("ôöñìíæóòîÔÖÑÌÍÆÓÒÎ", "ơưđìíỉĩịỵƠƯĐÌÍỈĨỊỴ")

    Private Function VniToUnicode(ByVal s As String) As String
        Dim sb As New StringBuilder()
        Dim i As Integer = 0
        While i < s.Length
            Dim ch As Char = s(i)
            Dim nx As Char = If(i + 1 < s.Length, s(i + 1), ChrW(0))
            Dim baseLetter As String = If(ch = "ô"c, "o" & ChrW(&H31B), If(ch = "ö"c, "u" & ChrW(&H31B),
                                       If(ch = "Ô"c, "O" & ChrW(&H31B), If(ch = "Ö"c, "U" & ChrW(&H31B), ch.ToString()))))
            Dim mark As String = Nothing
            If "aeouyAEOUYôöÔÖ".IndexOf(ch) >= 0 Then mark = VniMark(Char.ToLowerInvariant(ch), Char.ToLowerInvariant(nx))
            If mark IsNot Nothing Then
                sb.Append((baseLetter & mark).Normalize(NormalizationForm.FormC))
                i += 2
            Else
                sb.Append(If(mVniSingle.ContainsKey(ch), mVniSingle(ch), ch))
                i += 1
            End If
        End While
        Return sb.ToString()
    End Function

    ''' <summary>The combining marks that the VNI mark letter m adds after the vowel v (both lower case), or Nothing.</summary>
    Private Function VniMark(ByVal v As Char, ByVal m As Char) As String
        Dim k As Integer = "øûõùï".IndexOf(m)
        If k >= 0 Then Return mVniTones(k).ToString()
        If "aeo".IndexOf(v) >= 0 Then
            If m = "â"c Then Return ChrW(&H302)
            k = "àåãáä".IndexOf(m)
            If k >= 0 Then Return ChrW(&H302) & mVniTones(k)
        End If
        If v = "a"c Then
            If m = "ê"c Then Return ChrW(&H306)
            k = "èúüéë".IndexOf(m)
            If k >= 0 Then Return ChrW(&H306) & mVniTones(k)
        End If
        Return Nothing
    End Function
End Module
