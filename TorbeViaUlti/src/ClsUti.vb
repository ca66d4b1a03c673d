Option Strict Off
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
''' <summary>
''' Gathers unrelated helpers in one stateless class, sharing only the constant character tables
''' declared at its top. Vietnamese text is mapped letter by letter between precomposed Unicode, the
''' Vowels table and plain ASCII letters, and the reversible Encrypt1/Decrypt1 encoding builds on
''' that mapping plus hex conversion. Numeric text boxes are filtered on KeyPress, regrouped with
''' thousands separators on Change and formatted on LostFocus. Amounts are read aloud in Vietnamese
''' through convertt, and in English with Lakh and Crore grouping through NumToWord. The remaining
''' methods hash with MD5, store strings under a fixed HKEY_LOCAL_MACHINE\SOFTWARE subkey, and load
''' Excel sheets into DataTables through Jet OLE DB.
''' </summary>
Public Class ClsUti

#Region "www_ErrorCode"
    ''' <summary>
    ''' Win32 registry access flags, value types and predefined root handles; the registry methods
    ''' below go through Microsoft.Win32.Registry rather than these numeric values.
    ''' </summary>
    Private Const KEY_QUERY_VALUE As Short = &H1S
    Private Const ERROR_SUCCESS As Short = 0
    Private Const REG_SZ As Short = 1 'Unicode nul terminated string
    Private Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Private Const REG_DWORD As Short = 4 '32-bit number
    Private Const HKEY_CURRENT_USER As Integer = &H80000001

    ''' <summary>
    ''' Vb_Tab is virtual-key code 9, the Tab key, which the KeyPress helpers send through
    ''' keybd_event when Enter is pressed; Vb_End is 35, the virtual-key code of End.
    ''' </summary>
    Private Const Vb_Tab As Integer = 9
    Private Const Vb_End As Integer = 35
    ''' <summary>
    ''' Holds 134 precomposed Vietnamese letters, 67 lowercase then 67 uppercase. The converters
    ''' find a character's 1-based position here or in Vowels and emit the character at the same
    ''' position in another table, so UVowels, Vowels and Vowelss must stay aligned character for
    ''' character; inserting or removing one entry shifts every later mapping.
    ''' </summary>
    Private Const UVowels As String = "áàảãạăắằẳẵặâấầẩẫậéèẻẽẹêếềểễệíìỉĩịóòỏõọôốồổỗộơớờởỡợúùủũụưứừửữựýỳỷỹỵđÁÀẢÃẠĂẮẰẲẴẶÂẤẦẨẪẬÉÈẺẼẸÊẾỀỂỄỆÍÌỈĨỊÓÒỎÕỌÔỐỒỔỖỘƠỚỜỞỠỢÚÙỦŨỤƯỨỪỬỮỰÝỲỶỸỴĐ"
    ''' <summary>
    ''' Paired with UVowels position by position. Some characters occur more than once, and InStr
    ''' returns the first occurrence, so converting from this table always yields the UVowels letter
    ''' at the earliest matching position.
    ''' </summary>
    Private Const Vowels As String = "¸µ¶·¹¨¾»¼½Æ©ÊÇÈÉËÐÌÎÏÑªÕÒÓÔÖÝ×ØÜÞãßáâä«èåæçé¬íêëìîóïñòô­øõö÷ùýúûüþ®¸µ¶·¹¡¡¡¡¡¡¢¢¢¢¢¢ÐÌÎÏÑ££££££Ý×ØÜÞãßáâä¤¤¤¤¤¤¥¥¥¥¥¥óïñòô¦¦¦¦¦¦ýúûüþ§"
    ''' <summary>
    ''' Base ASCII letter for each UVowels position: the 17 lowercase forms of a map to 'a', the 11
    ''' of e to 'e', 5 of i, 17 of o, 11 of u, 5 of y, and đ to 'd', then the same blocks in
    ''' uppercase.
    ''' </summary>
    Private Const Vowelss As String = "aaaaaaaaaaaaaaaaaeeeeeeeeeeeiiiiiooooooooooooooooouuuuuuuuuuuyyyyydAAAAAAAAAAAAAAAAAEEEEEEEEEEEIIIIIOOOOOOOOOOOOOOOOOUUUUUUUUUUUYYYYYD"

#End Region

#Region "DANH SACH HAM"

#Region "API FOR GENERAL"
    ''' <summary>
    ''' Declares the user32 function that synthesizes a keystroke; bVk is the virtual-key code and a
    ''' dwFlags of 0 makes it a key press.
    ''' </summary>
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, _
                                                        ByVal bScan As Byte, _
                                                        ByVal dwFlags As Integer, _
                                                        ByVal dwExtraInfo As Integer)

#End Region

#Region "CONVERT UNICODE TO NONE AND NONE TO UNICODE"
    ' Function name    : Unicode2None
    ' Parameter        : String
    ' Return           : String
    ' Function of use  : Convert any string unicode to non-Unicode complex string
    Public Function Unicode2None(ByVal strSource As String) As String
        ' Declare variable
        Dim L, str, strResult As String
        ' kytu receives the 1-based position from InStr, 0 when the character is absent; it and i
        ' are Object, so the arithmetic is late bound under Option Strict Off.
        Dim kytu As Object
        Dim i As Object 'counter for loops
        str = ""
        strResult = ""
        str = strSource

        ' Browse each character in string (strSource)
        For i = 1 To Len(str)
            ' Save each character to L
            L = Mid(str, i, 1)
            ' Carriage return and line feed are copied explicitly; they are absent from UVowels,
            ' so the lookup branch would copy them unchanged as well.
            If (L = Chr(13)) Then ' Character is Enter
                strResult = strResult & Chr(13)

            ElseIf (L = Chr(10)) Then ' Enter too
                strResult = strResult & Chr(10)
            Else
                ' Check character in Unicode character
                kytu = InStr(UVowels, L)
                ' Anything not in UVowels, such as digits, spaces, punctuation or an already plain
                ' letter, passes through unchanged. Otherwise the same position in Vowelss gives
                ' the base letter, so "Việt" becomes "Viet" because ệ lies in the e block.
                If kytu <= 0 Then
                    ' If not Unicode, keep each character
                    strResult = strResult & L
                Else
                    ' If am unicode, convert to non-Unicode
                    strResult = strResult & Mid(Vowelss, kytu, 1)
                End If
            End If
        Next i
        ' An empty or Nothing source has Len 0, so the loop never runs and an empty string is
        ' returned.
        Return strResult
    End Function
    ' Function name    : ConvertTCVN_Unicode
    ' Parameter        : String
    ' Return           : String
    ' Function of use  : Convert any TCVN string to unicode complex string
    Public Function ConvertTCVN_Unicode(ByVal strSource As String) As String
        ' Declare variable
        Dim L, str, strResult As String
        ' Same walk as Unicode2None but in the opposite direction from ConvertUnicode_TCVN: each
        ' character is looked up in Vowels and replaced by the UVowels character at that position.
        Dim kytu As Object
        Dim i As Object 'counter for loops
        str = ""
        strResult = ""
        str = strSource

        ' Browse each character in string (strSource)
        For i = 1 To Len(str)
            ' Save each character to L
            L = Mid(str, i, 1)
            If (L = Chr(13)) Then ' Character is Enter
                strResult = strResult & Chr(13)

            ElseIf (L = Chr(10)) Then ' Enter too
                strResult = strResult & Chr(10)
            Else
                ' Check character in TCVN character
                kytu = InStr(Vowels, L)
                ' Characters outside Vowels, including plain ASCII letters and digits, are kept as
                ' they are, so text that mixes table characters with ordinary text converts only
                ' the table characters.
                If kytu <= 0 Then
                    ' If not TCVN, keep each character
                    strResult = strResult & L
                Else
                    ' If am TCVN, convert to Unicode
                    strResult = strResult & Mid(UVowels, kytu, 1)
                End If
            End If
        Next i
        Return strResult
    End Function
    ' Function name    : ConvertUnicode_TCVN
    ' Parameter        : String
    ' Return           : String
    ' Function of use  : Convert any string unicode to TCVN complex string
    Public Function ConvertUnicode_TCVN(ByVal strSource As String) As String
        ' Declare variable
        Dim L, str, strResult As String
        ' Inverse lookup of ConvertTCVN_Unicode: position in UVowels, output from Vowels. Encrypt1
        ' runs this before hex encoding, and Decrypt1 runs ConvertTCVN_Unicode after decoding, so
        ' the two tables decide whether a password round-trips.
        Dim kytu As Object
        Dim i As Object 'counter for loops
        str = ""
        strResult = ""
        str = strSource

        ' Browse each character in string (strSource)
        For i = 1 To Len(str)
            ' Save each character to L
            L = Mid(str, i, 1)
            If (L = Chr(13)) Then ' Character is Enter
                strResult = strResult & Chr(13)

            ElseIf (L = Chr(10)) Then ' Enter too
                strResult = strResult & Chr(10)
            Else
                ' Check character in Unicode character
                kytu = InStr(UVowels, L)
                ' Only the 134 letters in UVowels are replaced; combining accent marks or other
                ' Unicode characters stay as they are and reach stringtohex unchanged.
                If kytu <= 0 Then
                    ' If not Unicode, keep each character
                    strResult = strResult & L
                Else
                    ' If am unicode, convert to TCVN
                    strResult = strResult & Mid(Vowels, kytu, 1)
                End If
            End If
        Next i
        Return strResult
    End Function

#End Region

#Region "función Control"
    ''' <summary>
    ''' Meant to run from a TextBox's text-changed handler. It keeps the text as a number with comma
    ''' thousands grouping while preserving the caret's distance from the end. Setting txt.Text
    ''' inside the method can raise the change event again, and each pass has to leave the text in a
    ''' state the next pass accepts.
    ''' </summary>
    Public Sub TextBox_Change(ByVal sCurformat As String, ByVal txt As System.Windows.Forms.TextBox)
        Try
            ' An empty box is left empty here; LostFocus turns it into 0.
            If txt.Text = "" Then Exit Sub
            Dim Tempstr As String
            Dim iCurpos As Integer
            Dim iCursel As Integer
            Tempstr = Mid(txt.Text, 1, 1)
            ' A leading comma, which grouping can leave behind, is dropped and the method returns;
            ' the resulting text change handles any reformatting.
            If Trim(Tempstr) = "," Then
                Tempstr = Mid(txt.Text, 2, Len(txt.Text))
                txt.Text = Tempstr
                Exit Sub
            End If
            If Not IsNumeric(txt.Text) Then
                ' For non-numeric text, the character just left of the caret (usually the
                ' keystroke that made the text invalid) is removed together with every comma, and
                ' the caret is put back at its old index. With a single character or the caret at
                ' the start, the whole value resets to "0".
                If txt.Text.Length > 1 AndAlso txt.SelectionStart > 0 Then
                    iCursel = txt.SelectionStart
                    Dim str1 As String = txt.Text.Substring(0, iCursel - 1)
                    Dim str2 As String = txt.Text.Substring(iCursel)
                    str1 = str1.Replace(",", String.Empty)
                    str2 = str2.Replace(",", String.Empty)
                    txt.Text = str1 + str2
                    If iCursel >= 0 Then txt.SelectionStart = iCursel
                    Exit Sub
                Else
                    txt.Text = "0"
                    Exit Sub
                End If

            End If

            ' The code treats "." as the decimal point and "," as the grouping separator; InStr
            ' gives the 1-based position of the point, 0 if none.
            iCurpos = InStr(txt.Text, ".")

            If iCurpos = 0 Then
                ' iCursel counts characters to the right of the caret, so after regrouping the
                ' caret lands at the same place relative to the end: typing 12345 with the caret
                ' at the end gives "12,345" and a caret at 6.
                iCursel = txt.Text.Length - txt.SelectionStart
                txt.Text = Format(CDbl(txt.Text), "#,0")
                If iCursel >= 0 Then txt.SelectionStart = txt.Text.Length - iCursel
            Else
                ' With a decimal point, only the integer part is regrouped and the fractional part
                ' is appended raw without commas: "1234.5" becomes "1,234.5", and a trailing
                ' "1234." stays editable as "1,234.".
                Dim str1 As String = txt.Text.Substring(0, iCurpos - 1)
                Dim str2 As String = txt.Text.Substring(iCurpos)
                str1 = str1.Replace(",", String.Empty)
                str1 = Format(CDbl(str1), "#,0")
                str2 = str2.Replace(",", String.Empty)
                str1 = str1 & "." & str2
                iCursel = txt.Text.Length - txt.SelectionStart
                txt.Text = str1
                If iCursel >= 0 Then txt.SelectionStart = txt.Text.Length - iCursel
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Final formatting when the box loses focus: empty text becomes "0" (the Integer 0 is
    ''' converted implicitly), and only values containing "." are reformatted with the caller's
    ''' sCurformat; whole numbers keep the grouping that the change handler applied.
    ''' </summary>
    Public Sub TextBox_LostFocus(ByVal sCurformat As String, ByVal txt As System.Windows.Forms.TextBox)
        Try
            If txt.Text = "" Then
                txt.Text = 0
            Else
                Dim iCurpos As Integer
                iCurpos = InStr(txt.Text, ".")
                If iCurpos <> 0 Then
                    txt.Text = Format(CDbl(txt.Text), sCurformat)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' KeyAscii is ByRef, so setting it to 0 cancels the keystroke in the caller's key handler.
    ''' Digits 48–57, Backspace 8 and "." 46 are accepted; Enter 13 passes through but also sends a
    ''' Tab press so focus moves on; every other key is blocked with a beep.
    ''' </summary>
    Public Sub TextBox_KeyPress(ByRef KeyAscii As Short, ByVal txt As System.Windows.Forms.TextBox)
        If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> 8 And KeyAscii <> 46 Then
            If KeyAscii = 13 Then
                keybd_event(Vb_Tab, 0, 0, 0)

            ElseIf KeyAscii = 46 Then

            Else
                KeyAscii = 0
                Beep()
            End If
        Else
            ' A second "." is rejected: InStr returns a nonzero position, which converts to True,
            ' when the text already contains one.
            If KeyAscii = 46 Then
                If InStr(txt.Text, ".") Then
                    KeyAscii = 0
                End If
            End If
        End If
    End Sub
#End Region

#Region "function UltraControl"
    ''' <summary>
    ''' Same algorithm as TextBox_Change, applied to an Infragistics UltraTextEditor; any change to
    ''' one version should be made in the other so both kinds of box behave alike.
    ''' </summary>
    Public Sub UltraTextBox_Change(ByVal sCurformat As String, ByVal txt As Infragistics.Win.UltraWinEditors.UltraTextEditor)
        Try
            If txt.Text = "" Then Exit Sub
            Dim Tempstr As String
            Dim iCurpos As Integer
            Dim iCursel As Integer
            Tempstr = Mid(txt.Text, 1, 1)
            If Trim(Tempstr) = "," Then
                Tempstr = Mid(txt.Text, 2, Len(txt.Text))
                txt.Text = Tempstr
                Exit Sub
            End If
            If Not IsNumeric(txt.Text) Then
                ' As in the TextBox version, the character before the caret and all commas are
                ' removed, or the value resets to "0" when that is not possible.
                If txt.Text.Length > 1 AndAlso txt.SelectionStart > 0 Then
                    iCursel = txt.SelectionStart
                    Dim str1 As String = txt.Text.Substring(0, iCursel - 1)
                    Dim str2 As String = txt.Text.Substring(iCursel)
                    str1 = str1.Replace(",", String.Empty)
                    str2 = str2.Replace(",", String.Empty)
                    txt.Text = str1 + str2
                    If iCursel >= 0 Then txt.SelectionStart = iCursel
                    Exit Sub
                Else
                    txt.Text = "0"
                    Exit Sub
                End If

            End If

            iCurpos = InStr(txt.Text, ".")

            If iCurpos = 0 Then
                ' Caret position is kept relative to the end of the text, so inserted group commas
                ' do not push the caret away from the digit being typed.
                iCursel = txt.Text.Length - txt.SelectionStart
                txt.Text = Format(CDbl(txt.Text), "#,0")
                If iCursel >= 0 Then txt.SelectionStart = txt.Text.Length - iCursel
            Else
                Dim str1 As String = txt.Text.Substring(0, iCurpos - 1)
                Dim str2 As String = txt.Text.Substring(iCurpos)
                str1 = str1.Replace(",", String.Empty)
                str1 = Format(CDbl(str1), "#,0")
                str2 = str2.Replace(",", String.Empty)
                str1 = str1 & "." & str2
                iCursel = txt.Text.Length - txt.SelectionStart
                txt.Text = str1
                If iCursel >= 0 Then txt.SelectionStart = txt.Text.Length - iCursel
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors TextBox_LostFocus: empty becomes "0", and text with a decimal point is formatted
    ''' with sCurformat.
    ''' </summary>
    Public Sub UltraTextBox_LostFocus(ByVal sCurformat As String, ByVal txt As Infragistics.Win.UltraWinEditors.UltraTextEditor)
        Try
            If txt.Text = "" Then
                txt.Text = 0
            Else
                Dim iCurpos As Integer
                iCurpos = InStr(txt.Text, ".")
                If iCurpos <> 0 Then
                    txt.Text = Format(CDbl(txt.Text), sCurformat)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors TextBox_KeyPress for the Infragistics editor, including the synthesized Tab press on
    ''' Enter and the single-decimal-point rule.
    ''' </summary>
    Public Sub UltraTextBox_KeyPress(ByRef KeyAscii As Short, ByVal txt As Infragistics.Win.UltraWinEditors.UltraTextEditor)
        If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> 8 And KeyAscii <> 46 Then
            If KeyAscii = 13 Then
                keybd_event(Vb_Tab, 0, 0, 0)

            ElseIf KeyAscii = 46 Then

            Else
                KeyAscii = 0
                Beep()
            End If
        Else
            If KeyAscii = 46 Then
                If InStr(txt.Text, ".") Then
                    KeyAscii = 0
                End If
            End If
        End If
    End Sub
#End Region

#Region "Code and ReCode data"
    ' Function name    : Encrypt
    ' Parameter        : String
    ' Return           : String
    ' Function of use  : Hash string with MD5
    Public Function Encrypt(ByVal cleanString As String) As String
        ' Create byte array of password string
        Dim byteSource() As Byte
        ' Returns a one-way MD5 digest, so there is no matching decrypt; comparing stored values
        ' means hashing the candidate the same way.
        Dim byteEncrypted() As Byte
        Dim byEncryptedString As String

        ' UnicodeEncoding produces UTF-16 little-endian bytes, two per character, so the digest
        ' differs from one computed over ASCII or UTF-8 bytes of the same text.
        byteSource = (New System.Text.UnicodeEncoding).GetBytes(cleanString)
        byteEncrypted = CType(System.Security.Cryptography.CryptoConfig.CreateFromName("MD5"), System.Security.Cryptography.HashAlgorithm).ComputeHash(byteSource)
        ' BitConverter.ToString writes the 16 digest bytes as uppercase hex pairs joined by
        ' hyphens, a 47-character string.
        byEncryptedString = System.BitConverter.ToString(byteEncrypted)

        Return byEncryptedString
    End Function

    ' Function name   : convertstringtohex
    ' Parameter       : String
    ' Return          : String
    ' Function of use : Convert any string to hexa
    Public Function stringtohex(ByVal strSource As String) As String
        ' Turns each character into two uppercase hex digits. The input is first padded with
        ' spaces to at least 21 characters, so short strings always produce 42 hex digits.
        Dim varReturn As String = ""

        Dim vl, bx As Integer
        Dim temp, temp1 As Integer
        Dim vhtb(6) As String
        Dim kytu As Integer ' save value of value ASCII convert into Hexa
        Dim str As String
        Dim flag As Integer
        str = strSource
        flag = Len(str)
        ' Runs from the current length to 20, adding 21 − length spaces; a string of 21 or more
        ' characters gets none, and hextostring trims the padding off again.
        For i As Integer = flag To 20
            str = str + " "
        Next i
        vhtb(0) = "A"
        vhtb(1) = "B"
        vhtb(2) = "C"
        vhtb(3) = "D"
        vhtb(4) = "E"
        vhtb(5) = "F"
        kytu = Len(str)
        Dim varStringHex As String = ""
        For kt As Integer = 1 To kytu
            vl = 15
            ' Asc gives the character's code in the system ANSI code page; only its low byte is
            ' read below.
            temp1 = (Asc(Mid(str, kt, 1)))
            For i As Integer = 1 To 2
                bx = temp1 And vl
                ' For the low nibble vl is 15 and temp equals bx. For the high nibble vl is 240
                ' and 15*bx/240 is bx/16. Each digit is prepended, so "A" (65) gives "1", then 65
                ' And 240 = 64 gives 4, making "41".
                temp = (15 * bx / vl)
                If temp >= 10 Then
                    varReturn = vhtb(temp - 10) & varReturn
                Else
                    varReturn = temp & varReturn
                End If
                vl = vl * 16
            Next i
            ' varReturn holds only the current character's two digits and is cleared after they
            ' are appended.
            varStringHex = varStringHex + varReturn
            varReturn = ""
        Next kt
        varStringHex = (varStringHex)
        Return varStringHex
    End Function
    'Function name    : Convert Hexa to String
    'Parameter        : String
    'Return           : String
    'Function of use  : convert a string hexa into string
    Public Function hextostring(ByVal strSource As String) As String
        ' Inverse of stringtohex: each pair of hex digits becomes one character, and surrounding
        ' spaces, including stringtohex's padding, are trimmed from the result.
        Dim HexaA, varReturn As String
        varReturn = ""
        Dim inc, temp As Integer
        Dim ten, tepHexa As String
        ten = ""
        tepHexa = ""
        tepHexa = strSource
        inc = Len(tepHexa)
        Dim vl As Integer = 16
        Dim j, tp As Integer
        ' Steps two characters at a time; with an odd length the last Mid returns a single digit,
        ' and the missing second digit reads as Val("") = 0.
        For i As Integer = 1 To Len(tepHexa) Step 2
            HexaA = Mid(tepHexa, i, 2)
            For k As Integer = 1 To (2)
                ' Only uppercase A–F are recognised as letters; any other non-digit falls to Val,
                ' which yields 0 for it.
                Select Case Mid(HexaA, k, 1)
                    Case "A"
                        j = 10
                    Case "B"
                        j = 11
                    Case "C"
                        j = 12
                    Case "D"
                        j = 13
                    Case "E"
                        j = 14
                    Case "F"
                        j = 15
                    Case Else
                        j = Val(Mid(HexaA, k, 1))
                End Select
                ' vl is 16 for the first digit and 1 for the second, so "41" gives 4*16 + 1 = 65,
                ' and Chr(65) is "A".
                tp = tp + j * vl
                vl = vl / 16
            Next k
            vl = 16
            ten = ten & Chr(tp)
            tp = 0
        Next i
        ' Trim also removes genuine leading or trailing spaces of the original text, not only the
        ' padding.
        varReturn = Trim(ten)
        Return varReturn
    End Function
    ' Function name    : Encrypt1
    ' Parameter        : String
    ' Return           : String
    ' Function of use  : Encode String to String
    Public Function Encrypt1(ByVal varPass As String) As String
        Try
            ' Encoding runs in three stages: Unicode letters go to the Vowels table, the result
            ' becomes hex digits, then each hex character's code is scaled by its position.
            ' Decrypt1 undoes these in reverse order.
            varPass = stringtohex(ConvertUnicode_TCVN(varPass))
            Dim dodai, i As Integer
            Dim Value As Long
            Dim varPass1, varPass2, varPass3, varReturn As String
            dodai = Len(varPass)
            varReturn = ""
            For i = 1 To dodai
                Value = Asc(Mid(varPass, i, 1))
                ' Each code is multiplied by (length + position) and prefixed with "-". For "A"
                ' the hex text is "41" plus 20 pairs "20", 42 characters, so it starts
                ' "-2236-2156-2250-2208" (52*43, 49*44, 50*45, 48*46).
                varReturn = varReturn + "-" + CStr(Value * (dodai + i))
            Next i
            Return varReturn
        Catch ex As Exception
            ' Any failure in the conversions returns an empty string rather than raising.
            Return ""
        End Try
    End Function

    ' Function name    : Decrypt
    ' Parameter        : String
    ' Return           : String
    ' Function of use  : Decode string which Encoded.
    Public Function Decrypt1(ByVal varEncrypt As String) As String
        Try
            Dim dodai As Integer
            Dim Value As Long
            Dim varPass2, varPass3, varReturn As String
            varReturn = ""
            Dim varArray As Object
            Dim varValue As Integer = 0
            ' Because the encoded text starts with "-", Split returns an empty element at index 0,
            ' so UBound equals the count of numbers and matches the length Encrypt1 used as its
            ' multiplier base.
            varArray = Split(varEncrypt, "-", -1, CompareMethod.Text)
            dodai = UBound(varArray)
            For i As Integer = 1 To dodai
                varValue = varArray(i)
                ' Dividing by (count + position) reverses Encrypt1: 2236 / (42 + 1) = 52, which is
                ' "4". A non-numeric piece throws and the method returns "".
                varValue = varValue / (dodai + i)
                varReturn = varReturn + Chr(varValue)
            Next i
            ' The hex text goes back to characters, then the Vowels table back to Unicode letters,
            ' the exact reverse of Encrypt1's order.
            varReturn = ConvertTCVN_Unicode(hextostring(varReturn))
            Return varReturn
        Catch ex As Exception
            Return ""
        End Try
    End Function
#End Region

#Region "Key Register"
    ' Function name    : CreateKeyInRegister
    ' Create a registry key 
    Public Sub CreateKeyInRegister(ByVal KeyName As String, ByVal Values As String)
        Try
            Dim regKey As Microsoft.Win32.RegistryKey
            ' Opened writable; if the subkey does not exist yet it is created under
            ' HKEY_LOCAL_MACHINE\SOFTWARE. Writing below HKEY_LOCAL_MACHINE can be refused for the
            ' current user, and any such exception is swallowed, so a failed write is silent.
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Rentarel", True)
            If regKey Is Nothing Then
                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
                If Not regKey Is Nothing Then
                    regKey = regKey.CreateSubKey("Rentarel")
                    If regKey Is Nothing Then Exit Sub
                End If
            End If

            If Not regKey Is Nothing Then
                ' Stores Values as a string value named KeyName, replacing any existing value of
                ' that name.
                regKey.SetValue(KeyName, Values)
                regKey.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' Function name    : GetKeyInRegister
    ' Get value of registry key
    Public Function GetKeyInRegister(ByVal KeyName As String) As String
        Try
            Dim var As String = ""
            Dim regKey As Microsoft.Win32.RegistryKey
            ' A missing subkey or value, or any exception, yields "" rather than Nothing, so
            ' callers cannot tell an absent setting from an empty one.
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Rentarel", True)
            If Not regKey Is Nothing Then
                var = regKey.GetValue(KeyName)
                regKey.Close()
            End If
            ' GetValue returns Nothing for an absent value name; the implicit String conversion
            ' keeps it Nothing until this line.
            If var Is Nothing Then var = ""
            Return var
        Catch ex As Exception
            Return ""
        End Try
    End Function
#End Region

#Region "CONVERT NUMBER TO WRITE"
    ''' <summary>
    ''' Reads an amount aloud in Vietnamese with the caller's currency word sCurr at the end,
    ''' prefixed with "Âm" for negative values.
    ''' </summary>
    Public Function convertMoney(ByVal CurrSource As Decimal, ByVal sCurr As String) As String
        Dim ds, DSSAU, SNGUYEN As String
        Dim CURR As Decimal
        Dim KQ, Temp As String
        Dim der As Integer
        Dim a As Boolean = False
        ' Rounds to two decimals through a formatted string; the later split on "." assumes the
        ' current culture writes a dot as the decimal point.
        CURR = Format(CurrSource, "0.00")
        If CURR < 0 Then
            CURR = CURR * -1
            a = True
        End If
        Temp = CURR.ToString
        DSSAU = ""
        ' SNGUYEN receives the integer digits and DSSAU the fractional digits; an amount with no
        ' point leaves DSSAU empty.
        der = InStr(Temp, ".", CompareMethod.Text)

        If der > 0 Then
            SNGUYEN = Mid(Temp, 1, der - 1)
            DSSAU = Mid(Temp, der + 1, Temp.Length)
        Else
            SNGUYEN = Temp
        End If
        KQ = ""
        ' A zero integer part makes convertt return an empty string, because none of its digit
        ' positions is entered; convertMoney(0) therefore yields just the currency word.
        ds = (convertt(CDec(SNGUYEN)))
        If DSSAU <> "" Then
            ' A fraction of all zeros such as "00" is dropped, so 12.00 reads like 12.
            If CDbl(DSSAU) = 0 Then
                DSSAU = ""
            End If
        End If
        If DSSAU <> "" Then

            ' A fraction with a leading zero is read digit by digit ("05" gives "không năm");
            ' otherwise it is read as a number. So 12.5 gives "Mười hai chấm Năm mươi đồng", the
            ' fraction capitalised because convertt capitalises its output. IIf evaluates both
            ' branches either way.
            DSSAU = "chấm " & IIf(DSSAU.StartsWith("0"), ReadNumber(DSSAU), convertt(CDec(DSSAU)))
        End If

        If a Then
            KQ = Trim("Âm " + ds + " " + DSSAU + " " + sCurr)
        Else
            KQ = Trim(ds + " " + DSSAU + " " + sCurr)
        End If

        Return KQ

    End Function
    ''' <summary>
    ''' Same steps as the overload above with the currency word fixed to "đồng": 1234.05 reads "Một
    ''' ngàn hai trăm ba mươi bốn chấm không năm đồng".
    ''' </summary>
    Public Function convertMoney(ByVal CurrSource As Decimal) As String
        Dim ds, DSSAU, SNGUYEN As String
        Dim CURR As Decimal
        Dim KQ, Temp As String
        Dim der As Integer
        Dim a As Boolean = False
        Dim currr As String = "đồng"
        CURR = Format(CurrSource, "0.00")
        If CURR < 0 Then
            CURR = CURR * -1
            a = True
        End If
        Temp = CURR.ToString
        DSSAU = ""
        der = InStr(Temp, ".", CompareMethod.Text)

        If der > 0 Then
            SNGUYEN = Mid(Temp, 1, der - 1)
            DSSAU = Mid(Temp, der + 1, Temp.Length)
        Else
            SNGUYEN = Temp
        End If
        KQ = ""
        ds = (convertt(CDec(SNGUYEN)))
        If DSSAU <> "" Then
            If CDbl(DSSAU) = 0 Then
                DSSAU = ""
            End If
        End If
        If DSSAU <> "" Then

            DSSAU = "chấm " & IIf(DSSAU.StartsWith("0"), ReadNumber(DSSAU), convertt(CDec(DSSAU)))
        End If

        If a Then
            KQ = Trim("Âm " + ds + " " + DSSAU + " " + currr)
        Else
            KQ = Trim(ds + " " + DSSAU + " " + currr)
        End If

        Return KQ

    End Function

    'Hàm đọc một chữ số
    Private Function ReadNumber(ByVal sNumber As String) As String
        ' Speaks each character separately through readnum; a non-digit contributes an empty word,
        ' and the Trim removes only the outer spaces.
        Dim s As String = ""
        Dim strChar As String
        For i As Integer = 0 To sNumber.Length - 1
            strChar = sNumber.Substring(i, 1)
            strChar = readnum(strChar)
            s = s & strChar & " "
        Next
        Return s.Trim
    End Function
    Public Function convertNumber(ByVal CurrSource As Decimal) As String
        Dim sdate As String
        Dim ds, DSSAU, SNGUYEN As String
        Dim CURR As Decimal
        Dim KQ, Temp As String
        Dim der As Integer
        Dim a As Boolean = False
        Dim currr As String = " Kg"
        ' Unlike convertMoney there is no rounding and no dropping of a zero fraction: the
        ' fraction is always read digit by digit, so 3.25 gives "Ba chấm hai năm Kg", and
        ' Decimal's kept trailing zeros are read too.
        CURR = CurrSource
        If CURR < 0 Then
            CURR = CURR * -1
            a = True
        End If
        Temp = CURR.ToString
        DSSAU = ""
        der = InStr(Temp, ".", CompareMethod.Text)

        If der > 0 Then
            SNGUYEN = Mid(Temp, 1, der - 1)
            DSSAU = Mid(Temp, der + 1, Temp.Length)
        Else
            SNGUYEN = Temp
        End If
        ds = (convertt(CDec(SNGUYEN)))
        If DSSAU <> "" Then DSSAU = "chấm " & ReadNumber(DSSAU)
        If a Then
            ' " Kg" is appended after the Trim so that its leading space stays.
            KQ = Trim("Âm " + ds + " " + DSSAU) + currr
        Else
            KQ = Trim(ds + " " + DSSAU) + currr
        End If
        Return KQ

    End Function
    Public Function convert(ByVal CurrSource As Decimal) As String
        ' Shorthand for reading an amount in "đồng".
        Return convertMoney(CurrSource)
    End Function

    Private Function readnum(ByVal no As String) As String
        ' Maps one digit character to its Vietnamese word; any other input, including "", returns
        ' an empty string.
        Select Case no
            Case "1"
                Return "một"
            Case "2"
                Return "hai"
            Case "3"
                Return "ba"
            Case "4"
                Return "bốn"
            Case "5"
                Return "năm"
            Case "6"
                Return "sáu"
            Case "7"
                Return "bảy"
            Case "8"
                Return "tám"
            Case "9"
                Return "chín"
            Case "0"
                Return "không"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Reads a whole number in Vietnamese by walking a 13-digit, zero-padded string left to right.
    ''' Position 1 is thousands of tỷ, positions 2–4, 5–7, 8–10 and 11–13 are hundreds, tens and
    ''' units of the tỷ, triệu, ngàn and last groups. currr is ByRef but never assigned.
    ''' </summary>
    Private Function convertt(ByRef currr As Decimal) As String

        Dim tiente As String = ""
        Dim sCurr, tensotien As String
        Dim kq As Boolean = False
        Dim curr As String = ""
        ' Math.Round uses the default to-even rounding (2.5 becomes 2); more than 13 digits (above
        ' 9,999,999,999,999) returns the word "overflow" instead of a reading.
        sCurr = CStr(Math.Round(currr, 0))
        If sCurr.Length > 13 Then
            Return "overflow"
        End If

        sCurr = New String("0", 13 - Len(sCurr)) & sCurr
        tensotien = ""

        ' kq turns True at the first nonzero digit; from then on every later position is visited
        ' so that inner zeros can be spoken.
        If Mid(sCurr, 1, 1) <> 0 Then
            curr = readnum(Mid(sCurr, 1, 1)) & " ngàn "
            kq = True
        End If

        If Mid(sCurr, 2, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 2, 1) <> 0 Then
                curr = curr & readnum(Mid(sCurr, 2, 1)) & " trăm "
            Else
                ' A zero hundreds digit after the first nonzero digit is spoken as "không trăm"
                ' only when the tens or units of that group are nonzero.
                If Mid(sCurr, 3, 1) <> 0 Or Mid(sCurr, 4, 1) <> 0 Then
                    curr = curr & readnum(Mid(sCurr, 2, 1)) & " trăm "
                End If
            End If
            kq = True
        End If

        ' Tens digit 1 is "mười", other tens are "<digit> mươi", and a zero tens digit becomes
        ' "lẻ" when units follow: 105 reads "một trăm lẻ năm".
        If Mid(sCurr, 3, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 3, 1) <> 0 Then
                If Mid(sCurr, 3, 1) = "1" Then
                    curr = curr & " mười "
                Else
                    curr = curr & readnum(Mid(sCurr, 3, 1)) & " mươi "
                End If
            Else
                If Mid(sCurr, 4, 1) <> 0 Then
                    curr = curr & "lẻ "
                End If
            End If
            kq = True
        End If

        If Mid(sCurr, 4, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 4, 1) <> 0 Then
                ' Units 5 after a nonzero tens digit become "lăm", and units 1 after a tens digit
                ' other than 0 or 1 become "mốt". The digit string in the condition acts as true
                ' only when nonzero, so 15 reads "mười lăm" and 21 "hai mươi mốt".
                If Mid(sCurr, 4, 1) = "5" And Mid(sCurr, 3, 1) Then
                    curr = curr & "lăm tỷ "
                Else
                    If Mid(sCurr, 4, 1) = "1" And Mid(sCurr, 3, 1) <> "1" And Mid(sCurr, 3, 1) Then
                        curr = curr & "mốt tỷ "
                    Else
                        curr = curr & readnum(Mid(sCurr, 4, 1)) & " tỷ "
                    End If
                End If
            Else
                ' "tỷ" is added even when the whole tỷ group is zero, because a nonzero position 1
                ' still needs it: 10^12 reads "Một ngàn tỷ".
                curr = curr & "tỷ "
            End If
            kq = True
        End If

        If Mid(sCurr, 5, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 5, 1) <> 0 Then
                curr = curr & readnum(Mid(sCurr, 5, 1)) & " trăm "
            Else
                If Mid(sCurr, 6, 1) <> 0 Or Mid(sCurr, 7, 1) <> 0 Then
                    curr = curr & readnum(Mid(sCurr, 5, 1)) & " trăm "
                End If
            End If
            kq = True
        End If

        If Mid(sCurr, 6, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 6, 1) <> 0 Then
                If Mid(sCurr, 6, 1) = "1" Then
                    curr = curr & "mười "
                Else
                    curr = curr & readnum(Mid(sCurr, 6, 1)) & " mươi "
                End If
            Else
                If Mid(sCurr, 7, 1) <> 0 Then
                    curr = curr & "lẻ "
                End If
            End If
            kq = True
        End If

        If Mid(sCurr, 7, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 7, 1) <> 0 Then
                If Mid(sCurr, 7, 1) = "5" And Mid(sCurr, 6, 1) Then
                    curr = curr & " lăm triệu "
                Else
                    If Mid(sCurr, 7, 1) = "1" And Mid(sCurr, 6, 1) <> "1" And Mid(sCurr, 6, 1) Then
                        curr = curr & "mốt triệu "
                    Else
                        curr = curr & readnum(Mid(sCurr, 7, 1)) & " triệu "
                    End If
                End If
            Else
                ' "triệu" is added for a zero units digit only if the group's hundreds or tens are
                ' nonzero, so 1,000,000,000 reads "Một tỷ" with no empty million group.
                If Mid(sCurr, 5, 1) <> 0 Or Mid(sCurr, 6, 1) <> 0 Then
                    curr = curr & "triệu "
                End If
            End If
            kq = True
        End If

        If Mid(sCurr, 8, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 8, 1) <> 0 Then
                curr = curr & readnum(Mid(sCurr, 8, 1)) & " trăm "
            Else
                If Mid(sCurr, 9, 1) <> 0 Or Mid(sCurr, 10, 1) <> 0 Then
                    curr = curr & readnum(Mid(sCurr, 8, 1)) & " trăm "
                End If
            End If
            kq = True
        End If

        If Mid(sCurr, 9, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 9, 1) <> 0 Then
                If Mid(sCurr, 9, 1) = "1" Then
                    curr = curr & " mười "
                Else
                    curr = curr & readnum(Mid(sCurr, 9, 1)) & " mươi "
                End If
            Else
                If Mid(sCurr, 10, 1) <> 0 Then
                    curr = curr & "lẻ "
                End If
            End If
            kq = True
        End If

        If Mid(sCurr, 10, 1) <> 0 Or kq <> False Then
            If Mid(sCurr, 10, 1) <> 0 Then
                If Mid(sCurr, 10, 1) = "5" And Mid(sCurr, 9, 1) Then
                    curr = curr & "lăm ngàn "
                Else
                    If Mid(sCurr, 10, 1) = "1" And Mid(sCurr, 9, 1) <> "1" And Mid(sCurr, 9, 1) Then
                        curr = curr & "mốt ngàn "
                    Else
                        curr = curr & readnum(Mid(sCurr, 10, 1)) & " ngàn "
                    End If
                End If
            Else
                ' Same rule for "ngàn": 1,000,005 skips the thousands group entirely and reads
                ' "Một triệu không trăm lẻ năm".
                If Mid(sCurr, 8, 1) <> 0 Or Mid(sCurr, 9, 1) <> 0 Then
                    curr = curr & "ngàn "
                End If
            End If
            kq = True
        End If

        If Mid(sCurr, 11, 1) <> 0 Or kq <> 0 Then
            If Mid(sCurr, 11, 1) <> 0 Then
                curr = curr & readnum(Mid(sCurr, 11, 1)) & " trăm "
            Else
                If Mid(sCurr, 12, 1) <> 0 Or Mid(sCurr, 13, 1) <> 0 Then
                    curr = curr & readnum(Mid(sCurr, 11, 1)) & " trăm "
                End If
            End If
            kq = True
        End If

        If Mid(sCurr, 12, 1) <> 0 Or kq <> 0 Then
            If Mid(sCurr, 12, 1) <> 0 Then
                If Mid(sCurr, 12, 1) = "1" Then
                    curr = curr & " mười "
                Else
                    curr = curr & readnum(Mid(sCurr, 12, 1)) & " mươi "
                End If
            Else
                If Mid(sCurr, 13, 1) <> 0 Then
                    curr = curr & "lẻ "
                End If
            End If
            kq = True
        End If

        ' The tiente branches add identical text, and tiente is always "" here, so only the digit
        ' decides the final word.
        If Mid(sCurr, 13, 1) <> 0 Or kq <> 0 Then
            If Mid(sCurr, 13, 1) <> 0 Then
                If Mid(sCurr, 13, 1) = "5" And Mid(sCurr, 12, 1) Then
                    If tiente = "USD" Then
                        curr = curr & "lăm "
                    Else
                        curr = curr & "lăm "
                    End If
                Else
                    If Mid(sCurr, 13, 1) = "1" And Mid(sCurr, 12, 1) <> "1" And Mid(sCurr, 12, 1) Then
                        If tiente = "USD" Then
                            curr = curr & "mốt "
                        Else
                            curr = curr & "mốt "
                        End If
                    Else
                        If tiente = "USD" Then
                            curr = curr & readnum(Mid(sCurr, 13, 1)) & "  "
                        Else
                            curr = curr & readnum(Mid(sCurr, 13, 1)) & "  "
                        End If
                    End If
                End If
            Else
                ' Whenever this position is entered with a zero digit, kq is True and curr already
                ' holds words, so they are kept unchanged.
                If curr = "" Then
                    If tiente = "USD" Then
                        curr = "không"
                    Else
                        curr = "không"
                    End If
                Else
                    If tiente = "USD" Then
                        curr = curr
                    Else
                        curr = curr
                    End If
                End If
            End If
            kq = True
        End If

        ' Trims the padding spaces that some fragments carry (" mười ", trailing "  ") and
        ' upper-cases only the first letter.
        curr = UCase(Mid(Trim(curr), 1, 1)) & Mid(Trim(curr), 2)

        tensotien = curr
        Return tensotien
    End Function
#End Region

#Region "Import data from Excel"
    ' Function name   : ImportDataFromExcel
    ' parameter       : path of file excel
    ' return          : datatable
    ' Function is used : import data to database
    Public Function ImportDataFromExcel(ByVal FileName As String) As DataTable
        'Ham nay cung chuan. No se lay du lieu trong Sheet dau tien.
        Dim Myconnect As OleDbConnection
        Dim MyCommand As OleDbDataAdapter = Nothing
        Dim Sheet11 As String = ""
        Dim dt As New DataTable
        Dim StrSq As String = ""

        Try
            ' The first row of the OLE DB tables schema gives the sheet name used in the query.
            Sheet11 = LoadSchemaFromFile(FileName)

            'Kiem tra xem chuoi tinh toan co ky tu ket thuc la $ chua. Neu chua thi gan cho no $
            Dim StrLast As String = Sheet11.Substring(Sheet11.Length - 1, 1)
            ' Sheet names from the schema normally end in "$"; one without it gets "$" so the
            ' bracketed range reads "Sheet$A1:IU". An empty name from LoadSchemaFromFile makes
            ' Substring throw, which the Catch reports.
            If StrLast <> "$" Then
                Sheet11 += "$"
            End If
            ' Selects columns A through IU starting at row 1; Jet takes the first row as column
            ' headers by default.
            StrSq = "select * from [" & Sheet11 & "A1:IU]"
            dt = LoadSpecifiedSheet(FileName, StrSq)

            ' LoadSpecifiedSheet already shows its own message box on failure and returns Nothing,
            ' which is passed straight back here.
            Return dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
    ' Function name   : ImportDataFromExcel
    ' parameter       : Path of file and Sheet name
    ' return          : datatable
    ' Function is used : import data to database
    Public Function ImportDataFromExcel(ByVal FileName As String, ByVal SheetName As String) As DataTable
        '' Khai bao bien

        Dim dt As New DataTable
        Dim StrSq As String = ""

        '' Code chuong trinh

        Try
            ' SheetName is used verbatim, so the caller must include the trailing "$" that Jet
            ' sheet names need.
            StrSq = "select * from [" & SheetName & "A1:IU]"
            dt = LoadSpecifiedSheet(FileName, StrSq)
            Return dt
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Loads the first sheet through OLE DB, then uses Excel automation to fill the cells that came
    ''' back as DBNull. Excel is started when the method begins, and both the success path and the
    ''' Catch close the workbooks and quit it.
    ''' </summary>
    Private Function ImportDataFromExcel_OLD(ByVal FileName As String) As DataTable
        'Ham nay cung chuan. No se lay du lieu trong Sheet dau tien.
        Dim Myconnect As OleDbConnection
        Dim MyCommand As OleDbDataAdapter = Nothing
        Dim Sheet11 As String = ""
        Dim dt As New DataTable
        Dim StrSq As String = ""

        Dim chuoi_can_lay As String ' day la chuoi an danh de dung


        Dim Excapp As New Excel.ApplicationClass
        Dim Thsheet As Excel.Worksheet
        Dim Thbook As Excel.Workbook

        Dim varTypeColumn As String = ""
        Dim varColumnName As String
        Dim convertFormula As Boolean

        Dim oldCI As System.Globalization.CultureInfo
        Try
            'Lay ten Sheet dau tien
            Sheet11 = LoadSchemaFromFile(FileName)
            'kiem tra xem chuoi tinh toan co ky tu ket thuc la $ chua
            'Neu chua thi gan cho no $

            'Sua lai loi chuoi ket thuc bang $, sua loi xy ra khi sheet expression boi chung co nhieu ky tu $

            Dim StrLast As String = Sheet11.Substring(Sheet11.Length - 1, 1)
            If StrLast <> "$" Then
                Sheet11 += "$"
            End If
            StrSq = "select * from [" & Sheet11 & "A1:IU]"
            dt = LoadSpecifiedSheet(FileName, StrSq)
            ' Without a table there are no cells to fill, so the method leaves before using the
            ' Excel instance.
            If dt Is Nothing Then Return Nothing
            'Neu trong bang co cot so, kiem tra xem co gia tri Text Formula trong do hay khong, neu co thi tra ket qua ma khong phai tra cong thuc

            'gan nhay phan nay, neu bang ma co cot so thi khi dua vao bang du lieu se bi loi 
            '=>DUng bo phan nay di, chuyen cac cot do ve Text thi se OK
            oldCI = System.Threading.Thread.CurrentThread.CurrentCulture
            ' The culture is switched to en-US only around Workbooks.Add and restored straight
            ' after, so the rest of the thread keeps its own culture.
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            Excapp.Workbooks.Add()
            System.Threading.Thread.CurrentThread.CurrentCulture = oldCI
            ' Opens the file read-only (third argument) so the cell reads cannot change the source
            ' workbook; cells are then read from worksheet 1.
            Thbook = Excapp.Workbooks.Open(FileName, , True)
            Thsheet = Thbook.Worksheets(1)

            convertFormula = False

            ' A single numeric column is enough to trigger the rebuild below; non-numeric tables
            ' skip it.
            For i As Integer = 0 To dt.Columns.Count - 1
                ''Point out the type of row child
                varTypeColumn = dt.Columns(i).DataType.ToString

                Select Case varTypeColumn
                    Case "System.Double", "System.Int16", "System.Int32", "System.Int64"
                        convertFormula = True
                        Exit For
                    Case Else
                End Select
            Next

            'Neu du lieu cot trong Grid can lAy la kieu so. Thi phai 
            'criteria format cell to text
            If convertFormula = True Then
                ' Rebuilds the table with every numeric column typed as String, so the values
                ' filled in from Excel below, such as text or formula results, can be stored in
                ' those columns; other columns keep their type.
                Dim Grid1 As DataTable
                Grid1 = New DataTable
                For i As Integer = 0 To dt.Columns.Count - 1
                    ''Point out the type of row child
                    varTypeColumn = dt.Columns(i).DataType.ToString
                    varColumnName = dt.Columns(i).ColumnName

                    Select Case varTypeColumn
                        Case "System.Double", "System.Int16", "System.Int32", "System.Int64"

                            Grid1.Columns.Add(varColumnName, GetType(System.String))
                        Case Else

                            Grid1.Columns.Add(varColumnName, dt.Columns(i).DataType)
                    End Select
                Next

                ' ImportRow copies every row into the new schema, storing numeric values in their
                ' string form.
                For Each rowChild As DataRow In dt.Rows
                    Grid1.ImportRow(rowChild)
                Next

                dt = Grid1
            End If

            'Kiem tra xem cac o du lieu trong Datatable. Neu la cong thuc thi tra lai ket qua

            For i As Integer = 0 To dt.Rows.Count - 1
                Dim tmpRow As DataRow
                tmpRow = dt.Rows(i)
                For j As Integer = 0 To dt.Columns.Count - 1
                    ' Only empty cells are looked up in Excel. Sheet row i + 2 skips the header
                    ' row, because DataTable row 0 is sheet row 2, and column j + 1 turns the
                    ' 0-based index into Excel's 1-based one.
                    If IsDBNull(tmpRow(j)) Then
                        Try
                            Dim tmpObject As Object
                            tmpObject = ReadCell(Thsheet, i + 2, j + 1, FileName)

                            If tmpObject Is Nothing = False Then
                                If dt.Columns.Item(j).DataType.ToString = "System.String" Then
                                    ' giai quyet van de string dang 10.0, format di khong duoc
                                    chuoi_can_lay = CStr(tmpObject)
                                    ' For string columns only the part before the first "." is
                                    ' kept, so a value that Excel returns as 10.0 is stored as
                                    ' "10"; any other text containing a dot is cut at the dot as
                                    ' well.
                                    Dim temp As String() = chuoi_can_lay.Split(".")
                                    tmpRow(j) = temp(0) 'neu la chuoi thi gan cho no
                                Else
                                    'dang so
                                    Select Case dt.Columns.Item(j).DataType.ToString
                                        Case "System.Double", "System.Int16", "System.Int32", "System.Int64"
                                            ' Numeric columns accept the Excel value only when
                                            ' IsNumeric is true; otherwise the cell stays DBNull.
                                            ' A failure on one cell is swallowed and the loop
                                            ' moves on.
                                            If Microsoft.VisualBasic.IsNumeric(tmpObject) = True Then
                                                tmpRow(j) = tmpObject
                                            End If
                                        Case Else
                                            tmpRow(j) = tmpObject
                                    End Select
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                        'Kiem tra lai de xem gia tri do o co phai le cong thuc tinh toan hay khong. GIai quyet dieu nay thi phai.
                    End If

                Next

            Next
            ' Excel is shut down before returning so that no instance is left running after the
            ' import.
            Excapp.Workbooks.Close()
            Excapp.Workbooks.Application.Quit()
            Excapp.Visible = False
            Excapp.Quit()


            Return dt
        Catch ex As Exception
            Excapp.Workbooks.Close()
            Excapp.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function

    Private Function ReadCell(ByVal mSheet As Excel.Worksheet, ByVal Row As Integer, ByVal Col As Integer, ByVal PathFile As String) As Object
        Try
            ' Reads the cell's value late bound through the Cells indexer; any COM error returns
            ' Nothing, which the callers treat as "no value".
            Dim obj As Object = mSheet.Cells(Row, Col).value
            Return obj
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
#Region "Load Data From Excel into Datatable"
    ' Function name   : ImportDataFromExcel
    ' parameter       : path of file excel
    ' return          : datatable
    ' Function is used : import data to database
    Private Function ImportDataFromExcel_OLD(ByVal FileName As String, ByVal SheetName As String) As DataTable
        '' Khai bao bien
        Dim dt As New DataTable
        Dim StrSq As String = ""
        Dim chuoi_can_lay As String ' day la chuoi an danh de dung

        Dim ExcApp As New Excel.ApplicationClass
        Dim Ws As Excel.Worksheet
        Dim Wb As Excel.Workbook

        Dim oldCI As System.Globalization.CultureInfo

        '' Code chuong trinh
        Try
            ' Same as the first _OLD overload, without the String rebuild of numeric columns;
            ' cells are taken from the workbook's first worksheet. A Nothing table throws on
            ' dt.Rows, and the Catch closes Excel and returns Nothing.
            StrSq = "select * from [" & SheetName & "A1:IU]"
            dt = LoadSpecifiedSheet(FileName, StrSq)
            oldCI = System.Threading.Thread.CurrentThread.CurrentCulture
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            ExcApp.Workbooks.Add()
            System.Threading.Thread.CurrentThread.CurrentCulture = oldCI


            Wb = ExcApp.Workbooks.Open(FileName, , True)
            ' Row and column offsets match the other overload: header on sheet row 1, DataTable
            ' row i on sheet row i + 2.
            Ws = Wb.Worksheets(1)

            For i As Integer = 0 To dt.Rows.Count - 1
                Dim tmpRow As DataRow
                tmpRow = dt.Rows(i)
                For j As Integer = 0 To dt.Columns.Count - 1
                    If IsDBNull(tmpRow(j)) Then
                        Try
                            Dim tmpObject As Object
                            tmpObject = ReadCell(Ws, i + 2, j + 1, FileName)
                            If tmpObject Is Nothing = False Then
                                If dt.Columns.Item(j).DataType.ToString = "System.String" Then
                                    chuoi_can_lay = CStr(tmpObject)
                                    Dim temp As String() = chuoi_can_lay.Split(".")
                                    tmpRow(j) = temp(0) 'neu la chuoi thi gan cho no
                                Else
                                    'dang so
                                    Select Case dt.Columns.Item(j).DataType.ToString
                                        Case "System.Double", "System.Int16", "System.Int32", "System.Int64"
                                            If Microsoft.VisualBasic.IsNumeric(tmpObject) = True Then
                                                tmpRow(j) = tmpObject
                                            End If
                                        Case Else
                                            tmpRow(j) = tmpObject
                                    End Select
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If

                Next

            Next
            ExcApp.Workbooks.Close()
            ExcApp.Quit()
            Return dt
        Catch ex As Exception
            ExcApp.Workbooks.Close()
            ExcApp.Quit()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Get list of sheet name in excel file
    ''' </summary>
    ''' <param name="fileName">File path of Excel file</param>
    ''' <returns>Array of string</returns>
    ''' <remarks></remarks>
    Public Function GetListSheetName(ByVal fileName As String) As String()
        Dim MyCommand As OleDbDataAdapter = Nothing

        Dim schemaTable As System.Data.DataTable
        Dim SheetNames() As String
        Dim i As Integer
        SheetNames = Nothing
        ' The connection is created closed; the Finally below closes and disposes it only if Open
        ' succeeded.
        Dim Myconnect As OleDbConnection = ReturnConnection(fileName)


        Try
            Myconnect.Open()
            ' A restriction array holding one Nothing places no filter on the tables, so each
            ' table row is returned, and each becomes one array entry.
            schemaTable = Myconnect.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing})

            If schemaTable.Rows.Count > 0 Then
                ReDim SheetNames(schemaTable.Rows.Count - 1)
                i = 0

                For Each dtrow As DataRow In schemaTable.Rows
                    SheetNames(i) = dtrow("TABLE_NAME").ToString
                    ' This statement only increments i; the Math.Min result is discarded.
                    Math.Min(System.Threading.Interlocked.Increment(i), i - 1)
                Next
            End If


            ' With no tables SheetNames stays Nothing; on an exception the stack trace goes to
            ' Trace output and Nothing is returned.
            Return SheetNames

        Catch ex As Exception
            Trace.WriteLine(ex.StackTrace)
            Return Nothing
        Finally
            If (Not (Myconnect Is Nothing)) AndAlso Myconnect.State = ConnectionState.Open Then
                Myconnect.Close()
                Myconnect.Dispose()
            End If
        End Try

    End Function


    ''' <summary>
    ''' Load a specified sheet in excel file to a datatable
    ''' </summary>
    ''' <param name="fileName">File path of Excel file</param>
    ''' <returns>DataTable contain data</returns>
    ''' <remarks></remarks>
    Private Function LoadSpecifiedSheet(ByVal fileName As String, ByVal strconn As String) As DataTable
        ' Opens a new connection per call; the query string comes from the caller with the sheet
        ' and range already in brackets.
        Dim MyConnect As OleDbConnection = ReturnConnection(fileName)
        Dim ds As DataTable = Nothing

        Try
            MyConnect.Open()
            Dim commandString As String = strconn
            Dim cmd As OleDbDataAdapter = New OleDbDataAdapter(commandString, MyConnect)

            ds = New DataTable
            ' Fill infers column types from the sheet's data, which is why the _OLD methods check
            ' for numeric columns afterwards.
            cmd.Fill(ds)

            Return ds
        Catch ex As Exception
            ' The error is shown to the user here; callers receive Nothing and must check for it.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        Finally
            If (Not (MyConnect Is Nothing)) AndAlso MyConnect.State = ConnectionState.Open Then
                MyConnect.Close()
                MyConnect.Dispose()
            End If
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Get sheet name in excel file
    ''' </summary>
    ''' <param name="fileName">File path</param>
    ''' <returns>An string - Sheet Name</returns>
    ''' <remarks></remarks>
    Private Function LoadSchemaFromFile(ByVal fileName As String) As String
        Dim MyCommand As OleDbDataAdapter = Nothing

        Dim schemaTable As System.Data.DataTable
        Dim SheetNames() As String
        Dim i As Integer
        SheetNames = Nothing
        ' Works like GetListSheetName but returns only the first name.
        Dim Myconnect As OleDbConnection = ReturnConnection(fileName)


        Try
            Myconnect.Open()
            schemaTable = Myconnect.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing})

            If schemaTable.Rows.Count > 0 Then
                ' Allocates Count + 1 slots, one more than there are tables; only index 0 is
                ' returned. With no tables SheetNames stays Nothing and indexing it at the Return
                ' throws to the caller.
                ReDim SheetNames(schemaTable.Rows.Count)
                i = 0

                For Each dtrow As DataRow In schemaTable.Rows
                    SheetNames(i) = dtrow("TABLE_NAME").ToString
                    Math.Min(System.Threading.Interlocked.Increment(i), i - 1)
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return ""
        Finally
            If (Not (Myconnect Is Nothing)) AndAlso Myconnect.State = ConnectionState.Open Then
                Myconnect.Close()
                Myconnect.Dispose()
            End If
        End Try
        ' This Return lies outside the Try, so an exception here is not caught by the Catch above.
        Return SheetNames(0)
    End Function

    ''' <summary>
    ''' Create a connection to Excel file
    ''' </summary>
    ''' <param name="fileName">File path</param>
    ''' <returns>An OleConnection of Excel</returns>
    ''' <remarks></remarks>
    Private Function ReturnConnection(ByVal fileName As String) As OleDbConnection
        ' Jet 4.0 with "Excel 8.0" reads the older .xls workbook format; the file path is placed
        ' into the connection string as given, and the connection is returned unopened.
        Dim Myconnect As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fileName & "; Jet OLEDB:Engine Type=5;Extended Properties=Excel 8.0;")
        Return Myconnect
    End Function
#End Region

#Region "Convert Number to Letters"
    ''' <summary>
    ''' Concatenates str intD times; a count of zero or less returns "".
    ''' </summary>
    Private Function strReplicate(ByVal str As String, ByVal intD As Integer) As String
        Dim mystr As String = ""
        Dim i As Integer

        For i = 1 To intD
            mystr = mystr & str
        Next
        strReplicate = mystr
    End Function

    ''' <summary>
    ''' Reads a number in English with Indian grouping. Up to two decimal digits are read as
    ''' "Paise": one digit is padded (".5" becomes "50") and further digits are cut. 125.5 gives
    ''' "One Hundred Twenty Five and Paise Fifty".
    ''' </summary>
    Public Function NumberToWord_Eng(ByVal Num As Decimal) As String
        Dim strNum = CStr(Num)
        Dim NumDec As String
        Dim TenNumDec As String
        ' Relies on CStr writing "." as the decimal point; InStr returns 0, which converts to
        ' False, for a whole number.
        If InStr(1, strNum, ".") Then
            NumDec = Mid(strNum, InStr(1, strNum, ".") + 1)
            If Len(NumDec) = 1 Then NumDec = NumDec & "0"
            If Len(NumDec) > 2 Then NumDec = Mid(NumDec, 1, 2)
            strNum = Mid(strNum, 1, InStr(1, strNum, ".") - 1)
            TenNumDec = NumToWord(CDbl(strNum)) + IIf(CDbl(NumDec) > 0, " and Paise" & cWord3(CDbl(NumDec)), "")
            Return TenNumDec
        Else
            Return NumToWord(CDbl(strNum))
        End If
    End Function

    ''' <summary>
    ''' The last three digits go to cWord3 and everything before them to cWordG3: 1234567 splits
    ''' into "1234" and "567".
    ''' </summary>
    Private Function NumToWord(ByVal Num As Decimal) As String
        Dim strNum = CStr(Num)
        Dim TenSoBangChu As String
        If Len(strNum) <= 3 Then
            TenSoBangChu = cWord3(CDbl(strNum))
        Else
            TenSoBangChu = cWordG3(CDbl(Mid(strNum, 1, Len(strNum) - 3))) & " " & _
                           cWord3(CDbl(Mid(strNum, Len(strNum) - 2)))
        End If
        Return TenSoBangChu
    End Function
    ''' <summary>
    ''' Reads the digits above the last three in Indian groups. An odd length first takes one digit
    ''' with its multiplier, then pairs of digits follow, each with its own multiplier.
    ''' </summary>
    Private Function cWordG3(ByVal Num As Decimal) As String
        Dim strNum = "", TenSoBangChu = "", strGroup3 As String = ""
        Dim N3
        strNum = CStr(Num)
        ' For "12345", from 12345678, the lone first digit gives "One" and the multiplier 1
        ' followed by four zeros and "000", i.e. 10000000, "Crore".
        If Len(strNum) Mod 2 <> 0 Then
            N3 = CDbl(Mid(strNum, 1, 1))
            If N3 <> 0 Then
                TenSoBangChu = retWord(N3)
                N3 = CDbl("1" & strReplicate("0", Len(strNum) - 1) & "000")
                TenSoBangChu = TenSoBangChu & " " & retWord(N3)
            End If
            strNum = Mid(strNum, 2)
        End If
        ' Each pair gets the multiplier 1, (remaining length − 2) zeros, "000": in "1234", "12"
        ' gets 100000 (Lakh) and "34" gets 1000 (Thousand), so "Twelve Lakh Thirty Four Thousand".
        ' A zero pair adds nothing.
        Do Until Len(strNum) = 0
            N3 = CDbl(Mid(strNum, 1, 2))
            If N3 <> 0 Then
                TenSoBangChu = TenSoBangChu & " " & cWord3(N3)
                ' A multiplier with no entry in retWord's table gives an empty word, so digits
                ' beyond the Crore position are read without a scale word.
                N3 = CDbl("1" & strReplicate("0", Len(strNum) - 2) & "000")
                TenSoBangChu = TenSoBangChu & " " & retWord(N3)
            End If
            strNum = Mid(strNum, 3)
        Loop
        cWordG3 = TenSoBangChu
    End Function

    ''' <summary>
    ''' Reads 0–999; negative values are read by their absolute value. 105 gives "One Hundred Five",
    ''' and 100 gives "One Hundred" with an empty word for the remaining "00".
    ''' </summary>
    Private Function cWord3(ByVal Num As Decimal) As String
        Dim strNum = "", TenSoBangChu = "", N1 = ""
        If Num < 0 Then Num = Num * (-1)
        strNum = CStr(Num)
        If Len(strNum) = 3 Then
            N1 = CDbl(Mid(strNum, 1, 1))
            TenSoBangChu = retWord(N1) & " Hundred"
            strNum = Mid(strNum, 2, Len(strNum))
        End If
        If Len(strNum) <= 2 Then
            ' Values 0–20 have their own words in the table; from 21 to 99 the tens word and the
            ' units word are joined: 25 gives "Twenty Five", 50 gives "Fifty" plus an empty unit
            ' word.
            If CDbl(strNum) >= 0 And CDbl(strNum) <= 20 Then
                TenSoBangChu = TenSoBangChu & " " & retWord(CDbl(strNum))
            Else
                TenSoBangChu = TenSoBangChu & " " & retWord(CDbl(Mid(strNum, 1, 1) & "0")) & " " & _
                                retWord(CDbl(Mid(strNum, 2, 1)))
            End If
        End If
        strNum = CStr(Num)
        cWord3 = TenSoBangChu
    End Function

    Private Function retWord(ByVal Num As Decimal) As String
        Dim TenSoBangChu As String = ""
        Dim i As Integer
        ' The table has 32 rows (indexes 0–31) pairing exact values with words; 0 maps to "" so
        ' zero parts add no word.
        Dim arrNumber(,) As Object = CType(New Object(31, 1) {{0, ""}, {1, "One"}, {2, "Two"}, {3, "Three"}, {4, "Four"}, {5, "Five"}, {6, "Six"}, _
                                     {7, "Seven"}, {8, "Eight"}, {9, "Nine"}, {10, "Ten"}, {11, "Eleven"}, {12, "Twelve"}, _
                                     {13, "Thirteen"}, {14, "Fourteen"}, {15, "Fifteen"}, {16, "Sixteen"}, {17, "Seventeen"}, _
                                     {18, "Eighteen"}, {19, "Nineteen"}, {20, "Twenty"}, {30, "Thirty"}, {40, "Forty"}, {50, "Fifty"}, _
                                     {60, "Sixty"}, {70, "Seventy"}, {80, "Eighty"}, {90, "Ninety"}, {100, "Hundred"}, {1000, "Thousand"}, {100000, "Lakh"}, _
                                     {10000000, "Crore"}}, System.Object(,))
        ' Linear search for an exact match; any value not in the table, such as 21 or 2000,
        ' returns "".
        For i = 0 To UBound(arrNumber)
            If Num = arrNumber(i, 0) Then TenSoBangChu = arrNumber(i, 1) : Exit For
        Next i
        retWord = TenSoBangChu
    End Function
#End Region

#End Region

End Class
