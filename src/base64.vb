''' <summary>
''' Converts text to Base64 and back by working on strings of the digits 0 and 1. Each character is
''' taken as one byte.
''' </summary>
Public Class base64


    '---------------------------------------------------------------------------
    ' Character rows of the table. The index of a character
    ' coveres the appropriate value
    '---------------------------------------------------------------------------

    Public Const Base64CodeTafel As String = _
                "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/"



    '---------------------------------------------------------------------------
    ' Purpose   : Encode a string to converts it to a base64 string
    '             Each sequence of three eight bit values is padded, if necessary,
    '             with up to two equal (=) characters so that length of the
    '             Base64 values always is divisible by 4
    ' Arguments :
    '   strData : String to be encoded
    ' Return    : String
    '---------------------------------------------------------------------------
    Public Function DataToBase64(ByVal strData As String) As String

        Dim lngLength                       As Long
        Dim lngBinCodeLength                As Long
        Dim lngIndex                        As Long
        Dim lngBinIndex                     As Long
        Dim intIntCode                      As Integer
        Dim strChar                         As String
        Dim strBinCode                      As String
        Dim strBase64Data                   As String
        Dim strBinData                      As String

        ' Input is handled in blocks of three characters, 24 bits, which give four output
        ' characters. Empty input returns an empty string.
        lngLength = Len(strData)
        strBase64Data = ""
        strBinData = ""
        For lngIndex = 1 To lngLength
            strChar = Mid$(strData, lngIndex, 1)                 ' read value
            intIntCode = Asc(strChar)                            ' convert to acsii
            strBinCode = DezToBin(intIntCode)                    ' convert to binary
            strBinData = strBinData & strBinCode                 ' store
            lngBinCodeLength = Len(strBinData)
            If lngBinCodeLength = 24 Or lngIndex = lngLength Then    ' block filled
                '
                ' At end of the data add zeros necessary to make a multiple of 6 bits
                '
                If lngBinCodeLength Mod 6 <> 0 Then ' zeros need to be added
                    ' Example: "A" is 01000001, which is 8 bits. Four zeros are appended to give
                    ' 010000 010000, which encodes as "QQ".
                    strBinData = strBinData & Mid$("000000", 1, 6 - (lngBinCodeLength Mod 6))
                    lngBinCodeLength = Len(strBinData) 'recalculate the length of the string
                End If
                '
                ' Convert each group of 6 bits to a Base64 character
                    For lngBinIndex = 1 To lngBinCodeLength Step 6
                        ' Mid$ counts from 1, so a 6-bit value v is found at table position v + 1.
                        ' For example, 010000 = 16 gives "Q".
                        strBase64Data = strBase64Data & _
                        Mid$(Base64CodeTafel, (1 + BinToDez(Mid$(strBinData, lngBinIndex, 6))), 1)
                    Next
                strBinData = ""
            End If
        Next
        ' One leftover character gets "==" and two leftover characters get "=". So "A" becomes
        ' "QQ==".
        If (Len(strData) Mod 3) <> 0 Then
            strBase64Data = strBase64Data & Mid$("==", 1, 3 - (Len(strData) Mod 3))
        End If

        DataToBase64 = strBase64Data ' return value

    End Function



    '---------------------------------------------------------------------------
    ' Purpose   : Decodes a Base64 string to a string
    ' Arguments :
    '   strBase64 : String to be decoded
    ' Return    : String
    '---------------------------------------------------------------------------
    Public Function Base64ToData(ByVal strBase64 As String) As String

        Dim lngLength                  As Long
        Dim lngIndex                   As Long
        Dim lngBinDataIndex            As Long
        Dim strChar                    As String
        Dim strBase64Data              As String
        Dim strBinData                 As String

        lngLength = Len(strBase64)
        strBase64Data = ""
        '
        ' remove invalid symbols
        '
         For lngIndex = 1 To lngLength
            strChar = Mid$(strBase64, lngIndex, 1)
            ' Every character that is not in the table is removed, including the padding "=", so
            ' padding never reaches the decoding step.
            If InStr(Base64CodeTafel, strChar) = 0 Then
                ' Replace removes every occurrence at once. The index is stepped back so that the
                ' character shifted into this position is checked too. The For bound stays at the
                ' original length. Positions past the shortened string give an empty string, which
                ' InStr reports at position 1, so they are left alone.
                strBase64 = Replace(strBase64, strChar, "")
                lngLength = Len(strBase64)
                lngIndex = lngIndex - 1
            End If
         Next
         strBinData = ""
         For lngIndex = 1 To lngLength
            ' DezToBin pads to eight digits. Format reads them as a number and writes six digits,
            ' dropping the two leading zeros that every value from 0 to 63 has. Example: 26 gives
            ' 00011010, then 011010.
            strBinData = strBinData & Format(DezToBin(InStr(Base64CodeTafel, _
                Mid$(strBase64, lngIndex, 1)) - 1), "000000")
            If Len(strBinData) = 24 Or lngIndex = lngLength Then ' something to decode
                ' Only whole bytes are emitted, and trailing fill bits are dropped. Example: "QQ"
                ' gives 12 bits and one byte, 01000001 = 65.
                For lngBinDataIndex = 1 To Len(strBinData) - 7 Step 8
                    strBase64Data = strBase64Data & Chr(BinToDez(Mid$(strBinData, lngBinDataIndex, 8)))
                Next
                strBinData = ""
            End If
        Next

        Base64ToData = strBase64Data ' return value

    End Function


    '---------------------------------------------------------------------------
    ' Notes     : Conversion: decimal to binary (byte)
    ' Purpose   : Converts the parameter into an unsigned integer value and
    '             returns a string containing the value converted to binary(byte)
    '             notation according to the following example
    ' Example   : dblBin = DezToBin(123)
    ' Arguments :
    '   dblDezimal : Number to be converted
    ' Return    : String
    '---------------------------------------------------------------------------
    Private Function DezToBin(ByVal dblDezimal As Long) As String

        Dim intLength           As Integer
        Dim intIndex            As Integer

        DezToBin = ""
        ' Digits are prepended, so the most significant bit ends up first. Do...Loop While runs
        ' once for 0, giving "0" before padding.
        Do
            DezToBin = CStr(dblDezimal Mod 2&) & DezToBin
            dblDezimal = dblDezimal \ 2&
        Loop While dblDezimal >= 1&

        intLength = Len(DezToBin)

        ' Pads to at least 8 digits. Values above 255 keep their longer result.
        If intLength < 8 Then              ' adjust to byte structure
            For intIndex = 1 To (8 - intLength)
                DezToBin = "0" & DezToBin
            Next
        End If

    End Function

    '---------------------------------------------------------------------------
    ' Notes     : Conversion: binary (byte) to decimal
    ' Purpose   : Converts the parameter to a decimal value according to the
    '             following example
    ' Example   : MsgBox BinToDez("1000000")
    ' Arguments :
    '   strBinär : String to be converted
    ' Return    : Double
    '---------------------------------------------------------------------------
    Private Function BinToDez(ByVal strBinär As String) As Double

        Dim lngLength              As Long
        Dim lngIndex               As Long

        lngLength = Len(strBinär)
        BinToDez = 0
        ' Each digit is weighted by 2 to the power of its distance from the right end. Example:
        ' "010000" is 16.
        For lngIndex = 0 To (lngLength - 1)
            BinToDez = BinToDez + CDbl(Mid$(strBinär, (lngLength - lngIndex), 1)) * (2 ^ lngIndex)
        Next

    End Function

End Class
