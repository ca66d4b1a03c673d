Imports System.Math
Imports System.Data.SqlClient


''' <summary>
''' Derives short registration keys from an MD5-style digest and checks licence rows read from the
''' connected database. GetSerialNumber calls CheckAppServer first, which sets _NumUser and Version,
''' and the seat logic that follows reads them.
''' </summary>
Public Class ClsSecAppKey

#Region "En code and Decode String"

    ''' <summary>
    ''' These sizes drive the padding arithmetic in ConvertToWordArray, the byte loop in WordToHex
    ''' and the 16-character loop in GenerateKey (BYTES_TO_A_WORD * 4).
    ''' </summary>
    Const BITS_TO_A_BYTE As Long = 8
    Const BYTES_TO_A_WORD As Long = 4
    Const BITS_TO_A_WORD As Long = 32

    ''' <summary>
    ''' m_lOnBits(n) holds a mask of the low n+1 bits (2^(n+1) - 1) and m_l2Power(n) holds 2^n. New
    ''' fills indices 0 to 30 only. The shift helpers return early for shifts of 0 and 31, so every
    ''' index they read stays within 0 to 30.
    ''' </summary>
    Dim m_lOnBits(BITS_TO_A_WORD - 1) As Long
    Dim m_l2Power(BITS_TO_A_WORD - 1) As Long


    ' String of valid register key characters. Characters like I and 1, 0 and O, etc
    ' are not allowed because they can be confused by the user
    Const VALID_CHARS As String = "0123456789ABCDEFGHJKLMNPQRTUVWXY"

    ''' <summary>
    ''' The range 0 to 31 matches the 32 entries of VALID_CHARS, which is the same span GenerateKey
    ''' reaches by taking each digest byte Mod 32.
    ''' </summary>
    Const RANDOM_LOWER As Long = 0
    Const RANDOM_UPPER As Long = 31

    Const KEY_QUERY_VALUE = &H1
    Const ERROR_SUCCESS = 0&
    Const REG_SZ = 1

    Const HKEY_LOCAL_MACHINE As Integer = -2147483646
    Const REG_DWORD As Integer = 4
    Const HKEY_CURRENT_USER As Integer = &H80000001

    ''' <summary>
    ''' Starts as "P". CheckAppServer overwrites it with the s4 column, forced to "P" or "S", and
    ''' then again with the version of whichever key suffix matches.
    ''' </summary>
    Public Version As String = "P"

    ''' <summary>
    ''' Used by CheckAppServer to decrypt the s1 registration value.
    ''' </summary>
    Dim clsu As New ClsUti

    ' Logical shifting in VB is a pain! This function will shift left by
    ' shifting right by the complementary number of bits
    Private Function LShift(ByVal lValue As Long, ByVal iShiftBits As Integer) As Long
        ' A shift of 0 returns the value unchanged. A shift of 31 keeps only bit 0 and moves it to
        ' the sign bit. Any shift outside 0 to 31 raises error 6.
        If iShiftBits = 0 Then
            LShift = lValue
            Exit Function
        ElseIf iShiftBits = 31 Then
            If lValue And 1 Then
                LShift = &H80000000
            Else
                LShift = 0
            End If
            Exit Function
        ElseIf iShiftBits < 0 Or iShiftBits > 31 Then
            Err.Raise(6) ' Overflow
        End If

        ' If the bit that will land in bit 31 is set, the value is masked to the bits below it,
        ' multiplied by 2^n, and the sign bit is ORed back in, so the multiply never has to
        ' produce bit 31 itself. Example: LShift(1, 4) finds bit 27 clear, so it computes (1 And
        ' mask) * 16 = 16.
        If (lValue And m_l2Power(31 - iShiftBits)) Then
            LShift = ((lValue And m_lOnBits(31 - (iShiftBits + 1))) * m_l2Power(iShiftBits)) Or _
                     &H80000000
        Else
            LShift = ((lValue And m_lOnBits(31 - iShiftBits)) * m_l2Power(iShiftBits))
        End If
    End Function

    ' Logical shifting in VB is a pain! This function will shift right by rotating the
    ' bits around so that the bits that roll off the right side are set to 0
    Private Function RShift(ByVal lValue As Long, ByVal iShiftBits As Integer) As Long

        ' A shift of 31 leaves only the former sign bit, giving 1 or 0. Out-of-range shifts raise
        ' error 6 as in LShift.
        If iShiftBits = 0 Then
            RShift = lValue
            Exit Function
        ElseIf iShiftBits = 31 Then
            If lValue And &H80000000 Then
                RShift = 1
            Else
                RShift = 0
            End If

            Exit Function
        ElseIf iShiftBits < 0 Or iShiftBits > 31 Then
            Err.Raise(6)
        End If

        ' Clearing the sign bit before the integer division keeps the quotient non-negative. Bit 0
        ' is also cleared, but it would be shifted out anyway for any shift of 1 or more.
        RShift = (lValue And &H7FFFFFFE) \ m_l2Power(iShiftBits)

        ' The removed sign bit is put back at bit 31-n. For example, RShift(&H80000000, 4) gives 0
        ' Or (&H40000000 \ 8) = &H08000000.
        If (lValue And &H80000000) Then
            RShift = (RShift Or (&H40000000 \ m_l2Power(iShiftBits - 1)))
        End If
    End Function

    ' This function does a regular signed right shift of a signed integer value.
    Private Function RShiftSigned(ByVal lValue As Long, ByVal iShiftBits As Integer) As Long

        ' A shift of 31 yields -1 for a negative input and 0 otherwise, filling with the sign as
        ' an arithmetic shift does.
        If iShiftBits = 0 Then
            RShiftSigned = lValue
            Exit Function
        ElseIf iShiftBits = 31 Then
            If lValue And &H80000000 Then
                RShiftSigned = -1
            Else
                RShiftSigned = 0
            End If

            Exit Function
        ElseIf iShiftBits < 0 Or iShiftBits > 31 Then
            Err.Raise(6)
        End If

        ' Int rounds toward negative infinity, so negative values round down. For example, -3
        ' shifted by 1 becomes Int(-1.5) = -2, matching an arithmetic shift.
        RShiftSigned = Int(lValue / m_l2Power(iShiftBits))

    End Function


    ' Does a bitwise rotation.
    Private Function RotateLeft(ByVal lValue As Long, ByVal iShiftBits As Integer) As Long
        ' Bits pushed out on the left by LShift come back on the right through RShift by 32-n. The
        ' shift must be 1 to 31, because a shift of 0 would ask RShift for 32, which raises error
        ' 6. Every step in MD5 passes a shift from 4 to 23.
        RotateLeft = LShift(lValue, iShiftBits) Or RShift(lValue, (32 - iShiftBits))
    End Function

    ' Since VB doesn't have an unsigned integer data type, this function can
    ' be used to to VB's LACK of unsigned integers when adding two numbers that
    ' may cause an overflow error if done normally
    Private Function AddUnsigned(ByVal lX As Long, ByVal lY As Long) As Long

        ' Adds two 32-bit values modulo 2^32. It sums the low 30 bits directly and then folds in
        ' bits 30 and 31 with XOR, so the plain addition never has to hold a carry past bit 30.
        Dim lX4 As Long
        Dim lY4 As Long
        Dim lX8 As Long
        Dim lY8 As Long
        Dim lResult As Long

        ' These lines split off bit 31 and bit 30 of each operand so they can be combined by XOR
        ' after the low 30-bit sum.
        lX8 = lX And &H80000000
        lY8 = lY And &H80000000
        lX4 = lX And &H40000000
        lY4 = lY And &H40000000

        lResult = (lX And &H3FFFFFFF) + (lY And &H3FFFFFFF)

        ' When both bit 30s are set they carry into bit 31, so bit 31 is flipped and bit 30 stays
        ' as the low sum left it. Example: &H40000000 + &H40000000 gives a low sum of 0, then Xor
        ' &H80000000 gives &H80000000. A carry out of bit 31 is dropped.
        If lX4 And lY4 Then
            lResult = lResult Xor &H80000000 Xor lX8 Xor lY8
        ElseIf lX4 Or lY4 Then
            If lResult And &H40000000 Then
                lResult = lResult Xor &HC0000000 Xor lX8 Xor lY8
            Else
                lResult = lResult Xor &H40000000 Xor lX8 Xor lY8
            End If
        Else
            ' When neither bit 30 is set, nothing can carry into bit 31, so only the two sign bits
            ' are XORed in.
            lResult = lResult Xor lX8 Xor lY8
        End If

        AddUnsigned = lResult

    End Function

    ' These functions implement the four basic operations the algorithm uses.

    Private Function F(ByVal x As Long, ByVal y As Long, ByVal z As Long) As Long
        F = (x And y) Or ((Not x) And z)
    End Function

    Private Function G(ByVal x As Long, ByVal y As Long, ByVal z As Long) As Long
        G = (x And z) Or (y And (Not z))
    End Function

    Private Function H(ByVal x As Long, ByVal y As Long, ByVal z As Long) As Long
        H = (x Xor y Xor z)
    End Function

    Private Function I(ByVal x As Long, ByVal y As Long, ByVal z As Long) As Long
        I = (y Xor (x Or (Not z)))
    End Function

    ''' <summary>
    ''' One step sets a to b + RotateLeft(a + F(b, c, d) + x + ac, s), with every sum done through
    ''' AddUnsigned. Because a is ByRef, the caller's register is updated in place. MD5 rotates
    ''' which register it passes as a from step to step.
    ''' </summary>
    Private Sub FF(ByRef a As Long, ByRef b As Long, ByRef c As Long, ByRef d As Long, ByRef x As Long, ByRef s As Long, ByRef ac As Long)
        a = AddUnsigned(a, AddUnsigned(AddUnsigned(F(b, c, d), x), ac))
        a = RotateLeft(a, s)
        a = AddUnsigned(a, b)
    End Sub

    ''' <summary>
    ''' GG, HH and II are the same step as FF, differing only in the mixing function (G, H or I).
    ''' </summary>
    Private Sub GG(ByRef a As Long, ByRef b As Long, ByRef c As Long, ByRef d As Long, ByRef x As Long, ByRef s As Long, ByRef ac As Long)
        a = AddUnsigned(a, AddUnsigned(AddUnsigned(G(b, c, d), x), ac))
        a = RotateLeft(a, s)
        a = AddUnsigned(a, b)
    End Sub

    Private Sub HH(ByRef a As Long, ByRef b As Long, ByRef c As Long, ByRef d As Long, ByRef x As Long, ByRef s As Long, ByRef ac As Long)
        a = AddUnsigned(a, AddUnsigned(AddUnsigned(H(b, c, d), x), ac))
        a = RotateLeft(a, s)
        a = AddUnsigned(a, b)
    End Sub

    Private Sub II(ByRef a As Long, ByRef b As Long, ByRef c As Long, ByRef d As Long, ByRef x As Long, ByRef s As Long, ByRef ac As Long)
        a = AddUnsigned(a, AddUnsigned(AddUnsigned(I(b, c, d), x), ac))
        a = RotateLeft(a, s)
        a = AddUnsigned(a, b)
    End Sub

    ''' <summary>
    ''' Packs the characters into 32-bit words and appends MD5-style padding: an &amp;H80 marker
    ''' byte, then the length in bits in the last two words.
    ''' </summary>
    Private Function ConvertToWordArray(ByVal sMessage As String) As Long()

        Dim lMessageLength As Long
        Dim lNumberOfWords As Long
        Dim lWordArray() As Long
        Dim lBytePosition As Long
        Dim lByteCount As Long
        Dim lWordCount As Long

        Const MODULUS_BITS As Long = 512
        Const CONGRUENT_BITS As Long = 448

        lMessageLength = Len(sMessage)

        ' get number of words we have to work with
        lNumberOfWords = (((lMessageLength + ((MODULUS_BITS - CONGRUENT_BITS) \ BITS_TO_A_BYTE)) \ _
                          (MODULUS_BITS \ BITS_TO_A_BYTE)) + 1) * _
        (MODULUS_BITS \ BITS_TO_A_WORD)

        ' The word count is ((length + 8) \ 64 + 1) * 16, which is whole 64-byte blocks with room
        ' for the marker and the 8-byte length. For example, 10 characters give 16 words and 56
        ' characters give 32 words. ReDim zero-fills the array, so the Or below starts from 0.
        ReDim lWordArray(lNumberOfWords - 1)

        lByteCount = 0
        lBytePosition = 0

        ' copy all words from our message into a longer integer array so we can access
        ' our message a word at a time instead of a byte at a time
        Do Until lByteCount >= lMessageLength
            ' Bytes are packed lowest first: character n goes into word n \ 4 at bit (n Mod 4) *
            ' 8. So "AB" puts Asc("A") in bits 0-7 and Asc("B") in bits 8-15 of word 0.
            lWordCount = lByteCount \ BYTES_TO_A_WORD
            lBytePosition = (lByteCount Mod BYTES_TO_A_WORD) * BITS_TO_A_BYTE

            lWordArray(lWordCount) = lWordArray(lWordCount) Or _
                                     LShift(Asc(Mid(sMessage, lByteCount + 1, 1)), _
                                     lBytePosition)

            lByteCount = lByteCount + 1
        Loop

        ' After the loop, lByteCount equals the length, so the &H80 marker lands in the byte
        ' straight after the last character. The word-count formula guarantees that this slot
        ' comes before the last two words.
        lWordCount = lByteCount \ BYTES_TO_A_WORD
        lBytePosition = (lByteCount Mod BYTES_TO_A_WORD) * BITS_TO_A_BYTE

        ' str message calculations from convert to words array
        lWordArray(lWordCount) = lWordArray(lWordCount) Or LShift(&H80, lBytePosition)
        ' The low length word is the character count times 8 (shift by 3). The high word holds the
        ' bits shifted past 32 (shift by 29). For an empty string, word 0 holds only the marker
        ' and both length words are 0.
        lWordArray(lNumberOfWords - 2) = LShift(lMessageLength, 3)
        lWordArray(lNumberOfWords - 1) = RShift(lMessageLength, 29)

        ConvertToWordArray = lWordArray

    End Function

    ' The converts a long into an 8 character string

    Private Function WordToHex(ByVal lValue As Long) As String

        Dim lByte As Long
        Dim lCount As Long

        ' Emits the word's bytes lowest first, each as two hex digits padded with "0". For
        ' example, &H12345678 becomes "78563412".
        For lCount = 0 To 3
            lByte = RShift(lValue, lCount * BITS_TO_A_BYTE) And m_lOnBits(BITS_TO_A_BYTE - 1)
            WordToHex = WordToHex & Right("0" & Hex(lByte), 2)
        Next
    End Function

    '********************************************************
    ' This is the function that actually calculates the
    ' MD5
    '********************************************************
    Private Function MD5(ByVal sMessage As String) As String

        ' The four registers start from the MD5 initial values. Each 16-word block then runs 64
        ' steps in four rounds of sixteen (FF, GG, HH, II), each step with its own shift and
        ' constant. The result is the four registers through WordToHex, lowercased: 32 hex
        ' characters, which is the length GenerateKey reads.
        Dim x() As Long
        Dim k As Long
        Dim AA As Long
        Dim BB As Long
        Dim CC As Long
        Dim DD As Long

        'Steps 1 and 2. Append padding bits and length and convert to words
        x = ConvertToWordArray(sMessage)

        'Step 3. Initialise
        AA = &H67452301
        BB = &HEFCDAB89
        CC = &H98BADCFE
        DD = &H10325476

        'Step 4. Process the message in 16-word blocks
        For k = 0 To UBound(x) Step 16
            ' The registers are saved here and added back after the block's 64 steps, so each
            ' block builds on the state left by the previous one. The word array length is always
            ' a multiple of 16, so x(k + 15) stays inside it.
            Dim AA_save As Long = AA, BB_save As Long = BB, CC_save As Long = CC, DD_save As Long = DD

            FF(AA, BB, CC, DD, x(k + 0), 7, &HD76AA478)
            FF(DD, AA, BB, CC, x(k + 1), 12, &HE8C7B756)
            FF(CC, DD, AA, BB, x(k + 2), 17, &H242070DB)
            FF(BB, CC, DD, AA, x(k + 3), 22, &HC1BDCEEE)
            FF(AA, BB, CC, DD, x(k + 4), 7, &HF57C0FAF)
            FF(DD, AA, BB, CC, x(k + 5), 12, &H4787C62A)
            FF(CC, DD, AA, BB, x(k + 6), 17, &HA8304613)
            FF(BB, CC, DD, AA, x(k + 7), 22, &HFD469501)
            FF(AA, BB, CC, DD, x(k + 8), 7, &H698098D8)
            FF(DD, AA, BB, CC, x(k + 9), 12, &H8B44F7AF)
            FF(CC, DD, AA, BB, x(k + 10), 17, &HFFFF5BB1)
            FF(BB, CC, DD, AA, x(k + 11), 22, &H895CD7BE)
            FF(AA, BB, CC, DD, x(k + 12), 7, &H6B901122)
            FF(DD, AA, BB, CC, x(k + 13), 12, &HFD987193)
            FF(CC, DD, AA, BB, x(k + 14), 17, &HA679438E)
            FF(BB, CC, DD, AA, x(k + 15), 22, &H49B40821)
            GG(AA, BB, CC, DD, x(k + 1), 5, &HF61E2562)
            GG(DD, AA, BB, CC, x(k + 6), 9, &HC040B340)
            GG(CC, DD, AA, BB, x(k + 11), 14, &H265E5A51)
            GG(BB, CC, DD, AA, x(k + 0), 20, &HE9B6C7AA)
            GG(AA, BB, CC, DD, x(k + 5), 5, &HD62F105D)
            GG(DD, AA, BB, CC, x(k + 10), 9, &H2441453)
            GG(CC, DD, AA, BB, x(k + 15), 14, &HD8A1E681)
            GG(BB, CC, DD, AA, x(k + 4), 20, &HE7D3FBC8)
            GG(AA, BB, CC, DD, x(k + 9), 5, &H21E1CDE6)
            GG(DD, AA, BB, CC, x(k + 14), 9, &HC33707D6)
            GG(CC, DD, AA, BB, x(k + 3), 14, &HF4D50D87)
            GG(BB, CC, DD, AA, x(k + 8), 20, &H455A14ED)
            GG(AA, BB, CC, DD, x(k + 13), 5, &HA9E3E905)
            GG(DD, AA, BB, CC, x(k + 2), 9, &HFCEFA3F8)
            GG(CC, DD, AA, BB, x(k + 7), 14, &H676F02D9)
            GG(BB, CC, DD, AA, x(k + 12), 20, &H8D2A4C8A)
            HH(AA, BB, CC, DD, x(k + 5), 4, &HFFFA3942)
            HH(DD, AA, BB, CC, x(k + 8), 11, &H8771F681)
            HH(CC, DD, AA, BB, x(k + 11), 16, &H6D9D6122)
            HH(BB, CC, DD, AA, x(k + 14), 23, &HFDE5380C)
            HH(AA, BB, CC, DD, x(k + 1), 4, &HA4BEEA44)
            HH(DD, AA, BB, CC, x(k + 4), 11, &H4BDECFA9)
            HH(CC, DD, AA, BB, x(k + 7), 16, &HF6BB4B60)
            HH(BB, CC, DD, AA, x(k + 10), 23, &HBEBFBC70)
            HH(AA, BB, CC, DD, x(k + 13), 4, &H289B7EC6)
            HH(DD, AA, BB, CC, x(k + 0), 11, &HEAA127FA)
            HH(CC, DD, AA, BB, x(k + 3), 16, &HD4EF3085)
            HH(BB, CC, DD, AA, x(k + 6), 23, &H4881D05)
            HH(AA, BB, CC, DD, x(k + 9), 4, &HD9D4D039)
            HH(DD, AA, BB, CC, x(k + 12), 11, &HE6DB99E5)
            HH(CC, DD, AA, BB, x(k + 15), 16, &H1FA27CF8)
            HH(BB, CC, DD, AA, x(k + 2), 23, &HC4AC5665)
            II(AA, BB, CC, DD, x(k + 0), 6, &HF4292244)
            II(DD, AA, BB, CC, x(k + 7), 10, &H432AFF97)
            II(CC, DD, AA, BB, x(k + 14), 15, &HAB9423A7)
            II(BB, CC, DD, AA, x(k + 5), 21, &HFC93A039)
            II(AA, BB, CC, DD, x(k + 12), 6, &H655B59C3)
            II(DD, AA, BB, CC, x(k + 3), 10, &H8F0CCC92)
            II(CC, DD, AA, BB, x(k + 10), 15, &HFFEFF47D)
            II(BB, CC, DD, AA, x(k + 1), 21, &H85845DD1)
            II(AA, BB, CC, DD, x(k + 8), 6, &H6FA87E4F)
            II(DD, AA, BB, CC, x(k + 15), 10, &HFE2CE6E0)
            II(CC, DD, AA, BB, x(k + 6), 15, &HA3014314)
            II(BB, CC, DD, AA, x(k + 13), 21, &H4E0811A1)
            II(AA, BB, CC, DD, x(k + 4), 6, &HF7537E82)
            II(DD, AA, BB, CC, x(k + 11), 10, &HBD3AF235)
            II(CC, DD, AA, BB, x(k + 2), 15, &H2AD7D2BB)
            II(BB, CC, DD, AA, x(k + 9), 21, &HEB86D391)

            AA = AddUnsigned(AA, AA_save)
            BB = AddUnsigned(BB, BB_save)
            CC = AddUnsigned(CC, CC_save)
            DD = AddUnsigned(DD, DD_save)
        Next

        ' Step 5. Output the 128 bit digest
        MD5 = LCase(WordToHex(AA) & WordToHex(BB) & WordToHex(CC) & WordToHex(DD))

    End Function

#End Region

#Region "Non Complete Function"

    ''' <summary>
    ''' These members return fixed values: no standard-little check, no demo, and a record limit of
    ''' 100.
    ''' </summary>
    Public Function CheckStandarLitle() As Boolean
        Return False
    End Function

    Public Function nCheckKey() As Integer
        Return nTypeReg
    End Function

    ''' <summary>
    ''' Returns the current Version, which stays "P" until CheckAppServer replaces it from the
    ''' database row. getNewVersion returns the same value.
    ''' </summary>
    Public Function getVersion() As String
        Return Version
    End Function

    Public Function getDemo() As Boolean
        Return False
    End Function

    Public Function getLimitRecord() As Integer
        Return 100
    End Function

    ''' <summary>
    ''' The loop runs from 0 to int inclusive, so it returns int + 1 copies. For example,
    ''' FielString(3, "x") is "xxxx", and a negative count returns "".
    ''' </summary>
    Private Function FielString(ByVal int As Integer, ByVal ch As Char) As String
        Dim str As String = ""
        For i As Integer = 0 To int
            str &= ch
        Next

        Return str
    End Function

    ''' <summary>
    ''' GetVersionEx expects the structure-size field to be set before the call, so it is filled
    ''' from Marshal.SizeOf first. The function returns the platform id.
    ''' </summary>
    Public Function getVersionWin() As Long
        Dim ovi As New WinAPI.OSVersionInfo
        ovi.OSVersionInfoSize = System.Runtime.InteropServices.Marshal.SizeOf(ovi)
        WinAPI.GetVersionEx(ovi)

        Return ovi.platformId
    End Function

    ''' <summary>
    ''' Reads a hardware serial through WMI. It prefers the physical-media serial and otherwise uses
    ''' the baseboard serial joined with the processor id.
    ''' </summary>
    Private Function SystemSerialNumber() As String
        Try
            Dim wmi As Object = GetObject("WinMgmts:")
            If Not wmi Is Nothing Then
                Dim SerNum As String = ""

                Dim items As Object
                items = wmi.InstancesOf("Win32_PhysicalMedia")
                ' The Exit For test runs before each item is read, so the loop keeps the first
                ' non-empty disk serial and ignores the rest.
                For Each itemm In items
                    If SerNum <> "" Then Exit For
                    SerNum = itemm.SerialNumber.ToString.Trim()
                Next

                ' If there is no disk serial, the first non-empty board serial and the first
                ' non-empty processor id are concatenated. If both are empty, the result is "".
                If SerNum = "" Then
                    Dim BoardSerial As String = ""
                    items = wmi.InstancesOf("Win32_BaseBoard")
                    For Each item In items
                        If BoardSerial <> "" Then Exit For
                        BoardSerial = item.SerialNumber.ToString.Trim()
                    Next

                    Dim CpuSerial As String = ""
                    items = wmi.InstancesOf("Win32_Processor")
                    For Each itemp In items
                        If CpuSerial <> "" Then Exit For
                        CpuSerial = itemp.ProcessorId.ToString.Trim()
                    Next

                    SerNum = BoardSerial & CpuSerial
                End If

                Return SerNum
            Else
                Return ""
            End If
        Catch ex As Exception
            ' Any failure is shown in a message box and yields "", which GetSerialNumber then
            ' returns without hashing.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return ""
        End Try
    End Function

    Public Function getNewVersion() As String
        Return Version
    End Function

    ''' <summary>
    ''' Gatekeeps access in a fixed order. It checks for the registration table, validates the
    ''' licence row through CheckAppServer, registers or verifies this computer's name against the
    ''' seat tier, and only then hashes the hardware serial into a key. Any failed step returns
    ''' Nothing.
    ''' </summary>
    Private Function GetSerialNumber() As String
        Try
            ' A non-empty key from an earlier call is reused without touching the database again.
            If m_strSerial <> "" Then Return m_strSerial

            'Get Serial
            Dim dt As DataTable = getTableSQL("Select top 1 1 as c from sysobjects where xtype='U' and name='tmp_duphongdulieu'")
            ' If the query result is Nothing, the connection form is shown. When the form reports
            ' failure, the method returns Nothing; otherwise the same query is retried once.
            If dt Is Nothing Then
                Dim frm As New frmConnectDB
                If Not frm.ShowForm Then Return Nothing
                dt = getTableSQL("Select top 1 1 as c from sysobjects where xtype='U' and name='tmp_duphongdulieu'")
            End If

            If dt Is Nothing Then Return Nothing

            ' A missing tmp_duphongdulieu table shows an error, deletes Config.dat from the
            ' current directory, and stops.
            If dt.Rows.Count = 0 Then
                MsgBox("Database chưa được đăng ký!", MsgBoxStyle.Critical, "Thông báo")
                If IO.File.Exists("Config.dat") Then
                    IO.File.Delete("Config.dat")
                End If
                Return Nothing
            End If

            ''''''Check AppServer
            If Not CheckAppServer() Then
                MsgBox("Thông tin đăng ký không hợp lệ!" & vbCrLf & "Xem lại AppServer đã được chạy chưa hoặc Database '" & m_DB & "' có được chọn không", MsgBoxStyle.Critical, "Thông báo")
                Return Nothing
            End If

            ''''''fix sql server bi 10 user
            Dim s As String = ""
            ' By this point CheckAppServer has set _NumUser to 1, 10 or 11. The computer list
            ' table is created only when it does not already exist, and failing to create it stops
            ' the check.
            s = "if not exists(Select top 1 1 from sysobjects where name='tmp_Listcomputer')"
            s &= " Create table tmp_Listcomputer(s1 nvarchar(100),s2 nvarchar(100),s3 nvarchar(100),s4 nvarchar(100),s5 nvarchar(100),s6 nvarchar(100),s7 nvarchar(100),s8 nvarchar(100),s9 nvarchar(100),s10 nvarchar(100))"
            If Not execSQL(s) Then MsgBox("Không khởi tạo được bảng dữ liệu 'tmp_Listcomputer'", MsgBoxStyle.Critical) : Return Nothing
            dt = getTableSQL("Select count(*) as c from tmp_Listcomputer")
            If dt Is Nothing Then Return Nothing
            ' With one seat, a name is inserted only while the list is empty, so the first
            ' computer to run takes the seat. Otherwise a name is added once, guarded by the
            ' not-exists test, while fewer than 10 names are listed, or always for the 11 tier.
            ' For example, on the 10 tier with 10 names listed, nothing is inserted and a new
            ' computer fails below.
            If _NumUser = 1 Then
                If dt.Rows(0)("c") = 0 Then
                    If Not execSQL("Insert into tmp_Listcomputer(s1,s2) values(@s,getdate())", New SqlParameter("@s", My.Computer.Name)) Then
                        Return Nothing
                    End If
                End If
            ElseIf dt.Rows(0)("c") < 10 OrElse _NumUser > 10 Then
                s = " if not exists(Select TOP 1 1 as c from tmp_Listcomputer where s1=@s)"
                s &= " Insert into tmp_Listcomputer(s1,s2) values(@s,getdate())"
                If Not execSQL(s, New SqlParameter("@s", My.Computer.Name)) Then
                    Return Nothing
                End If
            End If

            ' Whatever branch ran, this computer's name must be in the list to continue.
            dt = getTableSQL("Select TOP 1 1 as c from tmp_Listcomputer where s1=@s", New SqlParameter("@s", My.Computer.Name))
            If dt Is Nothing Then Return Nothing
            If dt.Rows.Count = 0 Then
                MsgBox("Máy tính này chưa được đăng ký trong chương trình server!", MsgBoxStyle.Critical, "Thông báo")
                Return Nothing
            End If

            ' The hardware serial is turned into a 16-character key by GenerateKey with a fixed
            ' name, and that key is cached. An empty serial is returned as "" and, being empty, is
            ' not treated as a cache hit next time.
            m_strSerial = SystemSerialNumber()
            If m_strSerial <> "" Then
                m_strSerial = GenerateKey("ASDFGHJK", m_strSerial)
            End If

            Return m_strSerial
        Catch ex As Exception
            ' Exceptions end in "" rather than Nothing.
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Validates the first tmp_duphongdulieu row. Key3 must equal a key generated from Key2 plus
    ''' one of twelve suffixes, and the suffix that matches sets Version and _NumUser. s1 must then
    ''' decode to a time within 200 seconds of the database server's clock.
    ''' </summary>
    Public Function CheckAppServer() As Boolean
        Dim dt As DataTable = getTableSQL("Select top 1 * from tmp_duphongdulieu")
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return False
        If Not dt.Columns.Contains("s1") Then Return False
        If Not dt.Columns.Contains("s2") Then Return False
        If Not dt.Columns.Contains("s3") Then Return False
        If Not dt.Columns.Contains("s4") Then Return False

        ' s1 is decoded later by clsu.Decrypt1. s2 is the base text for key generation, s3 is the
        ' expected key, and s4 is the version letter.
        Dim Key1 As String = dt.Rows(0)("s1").ToString
        Dim Key2 As String = dt.Rows(0)("s2").ToString
        Dim Key3 As String = dt.Rows(0)("s3").ToString
        Version = dt.Rows(0)("s4").ToString
        ' Any letter other than P or S becomes S. A matching key suffix below overrides it again.
        If Version <> "P" AndAlso Version <> "S" Then Version = "S"

        If Key1 = "" OrElse Key2 = "" OrElse Key3 = "" Then Return False

        ' Each candidate suffix names a version letter and a seat tier. ConfirmKey returns the
        ' fixed marker only when GenerateKey on Key2 plus that suffix equals Key3, and the first
        ' match wins. For example, a match on Key2 & "-S-2<=10" sets _NumUser to 10 and Version to
        ' "S".
        Dim Key As String = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-P-1")
        If Key = "P7HNFFUCRBQT3077" Then
            _NumUser = 1
            Version = "P"
        Else
            Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-P-2<=10")
            If Key = "P7HNFFUCRBQT3077" Then
                _NumUser = 10
                Version = "P"
            Else
                Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-P-2>10")
                If Key = "P7HNFFUCRBQT3077" Then
                    _NumUser = 11
                    Version = "P"
                Else
                    Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-S-1")
                    If Key = "P7HNFFUCRBQT3077" Then
                        _NumUser = 1
                        Version = "S"
                    Else
                        Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-S-2<=10")
                        If Key = "P7HNFFUCRBQT3077" Then
                            _NumUser = 10
                            Version = "S"
                        Else
                            Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-S-2>10")
                            If Key = "P7HNFFUCRBQT3077" Then
                                _NumUser = 11
                                Version = "S"
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' If none of the first six suffixes matched, the same six are tried again with "-2"
        ' appended, mapping to the same tiers and versions.
        If Key <> "P7HNFFUCRBQT3077" Then
            Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-P-1-2")
            If Key = "P7HNFFUCRBQT3077" Then
                _NumUser = 1
                Version = "P"
            Else
                Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-P-2<=10-2")
                If Key = "P7HNFFUCRBQT3077" Then
                    _NumUser = 10
                    Version = "P"
                Else
                    Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-P-2>10-2")
                    If Key = "P7HNFFUCRBQT3077" Then
                        _NumUser = 11
                        Version = "P"
                    Else
                        Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-S-1-2")
                        If Key = "P7HNFFUCRBQT3077" Then
                            _NumUser = 1
                            Version = "S"
                        Else
                            Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-S-2<=10-2")
                            If Key = "P7HNFFUCRBQT3077" Then
                                _NumUser = 10
                                Version = "S"
                            Else
                                Key = ConfirmKey(Key3, "TAFFFDAM3KWABCCE", Key2 & "-S-2>10-2")
                                If Key = "P7HNFFUCRBQT3077" Then
                                    _NumUser = 11
                                    Version = "S"
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' If no suffix matched, the check fails and _NumUser keeps whatever value it had before.
        If Key <> "P7HNFFUCRBQT3077" Then Return False

        Try
            ' Key1 must decrypt to exactly six comma-separated numbers. Fields 0, 2 and 4 are
            ' divided by 365, 30 and 24 to give month, day and year. Fields 1, 3 and 5 are divided
            ' by 60, 60 and 1000 to give hour, minute and second, each rounded by CInt. For
            ' example, a field 0 of 1825 gives month 5.
            Dim strDecry1 As String = clsu.Decrypt1(Key1)
            Dim Str() As String = strDecry1.Split(","c)
            If Str.Length <> 6 Then Return False

            For i As Integer = 0 To Str.Length - 1
                If Not IsNumeric(Str(i)) Then Return False
            Next

            Dim _month As Integer = CInt(CInt(Str(0)) / 365)
            Dim _day As Integer = CInt(CInt(Str(2)) / 30)
            Dim _year As Integer = CInt(CInt(Str(4)) / 24)

            Dim _hour As Integer = CInt(CInt(Str(1)) / 60)
            Dim _minute As Integer = CInt(CInt(Str(3)) / 60)
            Dim _second As Integer = CInt(CInt(Str(5)) / 1000)

            Dim str3 As String = _month.ToString & "-" & _day.ToString & "-" & _year.ToString & " " & _hour.ToString & ":" & _minute.ToString & ":" & _second.ToString

            ' The assembled month-day-year h:m:s text must parse as a date under the current
            ' culture's rules, or the check fails.
            If Not IsDate(str3) Then Return False

            Dim dateReg As DateTime = CDate(str3)


            dt = getTableSQL("Select getdate() as dNow")
            If dt Is Nothing Then Return False

            Dim dateNow As DateTime = CDate(dt.Rows(0)("dNow"))

            ' The check passes only when the decoded time lies within 200 seconds either side of
            ' the server's getdate(). Any exception in this block falls through to False.
            Dim DateDiferent As Integer = DateDiff(DateInterval.Second, dateReg, dateNow)
            If Abs(DateDiferent) < 200 Then Return True
        Catch ex As Exception
        End Try

        Return False
    End Function

#End Region

#Region "Main Function"

    ''' <summary>
    ''' Seat tier of 1, 10 or 11, set by CheckAppServer and read by GetSerialNumber when deciding
    ''' whether to add this computer to the list.
    ''' </summary>
    Dim _NumUser As Integer = 1


    ''' <summary>
    ''' Always reports success.
    ''' </summary>
    Public Function RegKey() As Boolean

        Return True
    End Function


    ''' <summary>
    ''' Both overloads delegate to GetSerialNumber, and any exception becomes "". The Boolean
    ''' parameter of the second overload is not used.
    ''' </summary>
    Public Function GetCPUID() As String

        Try
            Return GetSerialNumber()
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function GetCPUID(ByVal b As Boolean) As String
        Try
            Return GetSerialNumber()
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function CheckDemoValid() As Boolean

        Return CheckDemofromBeginUsing()
    End Function

    ''' <summary>
    ''' Hashes the uppercased name followed by the serial, then maps each of the 16 digest bytes to
    ''' one VALID_CHARS character, giving a 16-character key. The same inputs always give the same
    ''' key, which is what ConfirmKey and CheckAppServer rely on.
    ''' </summary>
    Private Function GenerateKey(ByVal sRegisteredName As String, ByVal sSerial As String) As String
        Dim str As String
        Dim strMD5 As String
        Dim lDigit As Long
        Dim lLoop As Long
        Dim strValue As String

        str = UCase$(sRegisteredName) & sSerial
        strMD5 = MD5(str)

        strValue = ""

        lLoop = 1
        Do
            ' Byte number lLoop is read from hex characters 2*lLoop-1 and 2*lLoop. For example,
            ' "a3" is 163, and 163 Mod 32 = 3, so Mid picks the 4th character, "3".
            lDigit = (CLng("&H" & Mid$(strMD5, lLoop * 2 - 1, 2))) Mod BITS_TO_A_WORD
            strValue = strValue & Mid$(VALID_CHARS, lDigit + 1, 1)

            lLoop = lLoop + 1
        Loop While lLoop <= BYTES_TO_A_WORD * 4

        Return strValue
    End Function

    ''' <summary>
    ''' Only the registered name "TAFFFDAM3KWABCCE" is accepted. For any other name the function
    ''' returns the Boolean False, which the String return type turns into "False", never the match
    ''' marker. A matching key returns the marker and a mismatch returns "".
    ''' </summary>
    Public Function ConfirmKey(ByVal sKey As String, ByVal sRegisteredName As String, ByVal sSerial As String) As String
        Dim strValue As String

        If Not (sRegisteredName = "TAFFFDAM3KWABCCE") Then
            Return False
        End If


        strValue = GenerateKey(sRegisteredName, sSerial)

        If strValue = sKey Then
            Return "P7HNFFUCRBQT3077"
        Else
            Return ""
        End If
    End Function


#End Region

    ''' <summary>
    ''' Fills the mask and power tables that every shift helper reads, so they are ready before any
    ''' hashing. Index 31 of each table is left at 0.
    ''' </summary>
    Public Sub New()
        ' initialise m_lOnBits to 2 ^ n - 1
        m_lOnBits(0) = CLng(1)
        m_lOnBits(1) = CLng(3)
        m_lOnBits(2) = CLng(7)
        m_lOnBits(3) = CLng(15)
        m_lOnBits(4) = CLng(31)
        m_lOnBits(5) = CLng(63)
        m_lOnBits(6) = CLng(127)
        m_lOnBits(7) = CLng(255)
        m_lOnBits(8) = CLng(511)
        m_lOnBits(9) = CLng(1023)
        m_lOnBits(10) = CLng(2047)
        m_lOnBits(11) = CLng(4095)
        m_lOnBits(12) = CLng(8191)
        m_lOnBits(13) = CLng(16383)
        m_lOnBits(14) = CLng(32767)
        m_lOnBits(15) = CLng(65535)
        m_lOnBits(16) = CLng(131071)
        m_lOnBits(17) = CLng(262143)
        m_lOnBits(18) = CLng(524287)
        m_lOnBits(19) = CLng(1048575)
        m_lOnBits(20) = CLng(2097151)
        m_lOnBits(21) = CLng(4194303)
        m_lOnBits(22) = CLng(8388607)
        m_lOnBits(23) = CLng(16777215)
        m_lOnBits(24) = CLng(33554431)
        m_lOnBits(25) = CLng(67108863)
        m_lOnBits(26) = CLng(134217727)
        m_lOnBits(27) = CLng(268435455)
        m_lOnBits(28) = CLng(536870911)
        m_lOnBits(29) = CLng(1073741823)
        m_lOnBits(30) = CLng(2147483647)


        ' initialise m_l2Power[] to 2 ^ n
        m_l2Power(0) = CLng(1)
        m_l2Power(1) = CLng(2)
        m_l2Power(2) = CLng(4)
        m_l2Power(3) = CLng(8)
        m_l2Power(4) = CLng(16)
        m_l2Power(5) = CLng(32)
        m_l2Power(6) = CLng(64)
        m_l2Power(7) = CLng(128)
        m_l2Power(8) = CLng(256)
        m_l2Power(9) = CLng(512)
        m_l2Power(10) = CLng(1024)
        m_l2Power(11) = CLng(2048)
        m_l2Power(12) = CLng(4096)
        m_l2Power(13) = CLng(8192)
        m_l2Power(14) = CLng(16384)
        m_l2Power(15) = CLng(32768)
        m_l2Power(16) = CLng(65536)
        m_l2Power(17) = CLng(131072)
        m_l2Power(18) = CLng(262144)
        m_l2Power(19) = CLng(524288)
        m_l2Power(20) = CLng(1048576)
        m_l2Power(21) = CLng(2097152)
        m_l2Power(22) = CLng(4194304)
        m_l2Power(23) = CLng(8388608)
        m_l2Power(24) = CLng(16777216)
        m_l2Power(25) = CLng(33554432)
        m_l2Power(26) = CLng(67108864)
        m_l2Power(27) = CLng(134217728)
        m_l2Power(28) = CLng(268435456)
        m_l2Power(29) = CLng(536870912)
        m_l2Power(30) = CLng(1073741824)
    End Sub
End Class
