Public Class Fnct
    ' This class provides all the main functions needed to convert between SNES (hex) format and other formats

    Public Shared Function VerifyString(ByVal NewString As String, ByVal MaxLength As Integer) As String
        ' to be sure the string is of the right length
        Dim I As Integer
        Dim J As Integer
        Dim str As String = NewString
        Dim NumberValue As Integer
        Dim NumberFix As Boolean
        For I = 0 To MaxLength - 1
            If J > str.Length - 1 Then
                Exit For
            End If
            If str.Chars(J) = "@" Then                         ' if tag detected then...
                NumberFix = False
                If J + 1 > str.Length - 1 Then
                    ' Missing digits are padded right after the "@": "@7" at the end becomes
                    ' "@007".
                    str = str.Insert(J + 1, "000")            ' ..if tag too near the end, fix it
                ElseIf J + 2 > str.Length - 1 Then
                    str = str.Insert(J + 1, "00")
                ElseIf J + 3 > str.Length - 1 Then
                    str = str.Insert(J + 1, "0")
                End If
                ' Zeros go right after the "@", pushing the stray character out of the tag: "@7A"
                ' becomes "@007A".
                If Not Char.IsDigit(str.Chars(J + 1)) Then ' check every digit and...
                    str = str.Insert(J + 1, "000")        ' ...fix the broken ones
                    NumberFix = True
                End If
                If Not Char.IsDigit(str.Chars(J + 2)) And Not NumberFix Then
                    str = str.Insert(J + 1, "00")
                    NumberFix = True
                End If
                If Not Char.IsDigit(str.Chars(J + 3)) And Not NumberFix Then
                    str = str.Insert(J + 1, "0")
                End If
                NumberValue = CInt(str.Chars(J + 1) & str.Chars(J + 2) & str.Chars(J + 3))   ' get the value of the tag
                ' A tag must fit one byte in EncodeName, so larger values are replaced.
                If NumberValue > 255 Then                    ' check if  > 255
                    str = str.Remove(J + 1, 3)
                    str = str.Insert(J + 1, "036")           ' fix it
                End If
                J = J + 4
            Else
                J = J + 1
            End If
        Next
        Return RTrim(str)
    End Function
    Public Shared Function VerifyNumber(ByVal NewNumber As String, ByVal Limit As Integer) As Integer
        ' to be sure the string is a number and is lower than Limit
        Dim d As Integer
        Try
            ' Val reads only the leading number, so "12abc" gives 12 and plain text gives 0. The
            ' Catch covers values too big for Integer. The result always lies within 0 to Limit.
            d = CInt(Val(NewNumber))
        Catch
            d = 0
        End Try
        If d < 0 Then
            d = 0
        ElseIf d > Limit Then
            d = Limit
        End If
        Return d
    End Function
    Private Shared Function VerifyChar(ByVal NewChar As Char) As Char
        ' This function is temporary unused since DecodeName and EncodeName did the job
        Select Case Asc(NewChar)
            Case 65 To 122
                Return NewChar
            Case 48 To 57
                Return NewChar
            Case 33, 34, 37, 45 To 47, 58, 63
                Return NewChar
            Case 32
                Return NewChar
            Case Else
                Return " "c
        End Select
    End Function
    Public Shared Function DecodeName(ByRef ArrayRef() As Byte, ByVal Offset As Integer, ByVal NameLength As Integer) As String
        ' This function return a string from a array (from Offset to Offset+NameLength)
        ' BAD ENCODED CHARS ARE CONVERTED WITH AN ASCII CODE INSIDE '@' TAGS
        ' This version don't use any other table to convert, it's only for Items
        Dim I As Integer
        Dim EncodedChar As Byte
        Dim str As String
        For I = 0 To NameLength - 1
            EncodedChar = ArrayRef(Offset + I)
            Select Case EncodedChar
                ' Byte 0 decodes to a null character. 255 decodes to a space, so trailing FFh
                ' padding is dropped by RTrim.
                Case 66 To 117, 128 To 137, 192 To 201, 255, 0  ' if char is recognized
                    str = str & DecodeChar(ArrayRef(Offset + I))
                Case Else   ' If char is unknown
                    ' Unknown bytes keep their value as a 3-digit tag, e.g. byte 12 becomes
                    ' "@012", so EncodeName can write them back unchanged.
                    str = str & "@" & Format(ArrayRef(Offset + I), "000")
            End Select
        Next
        Return RTrim(str)
    End Function
    ' ATTENTION!!! A LITTLE MESS: WHEN I USED "EXPANDED DTE TABLE" MEANS "CHARACTERS+TAGS"
    ' and when I used "ONLY CHARACTERS" i mean the first DTE Table

    Public Shared Function DecodeName(ByRef ArrayRef() As Byte, ByVal Offset As Integer, Optional ByVal UseDTETable As Boolean = False) As String
        ' This function return a string from a array (from Offset until 00h char)
        ' BAD ENCODED CHARS ARE CONVERTED WITH AN ASCII CODE INSIDE '@' TAGS

        'This version converts DTE groups, depending on the value of UseDTETable bool. See note above.

        Dim I As Integer
        Dim EncodedChar As Integer
        Dim str As String
        ' No length limit: reading stops only at a 00h byte, so the data must contain one before
        ' the end of the array.
        Do
            EncodedChar = ArrayRef(Offset + I)
            If EncodedChar = 0 Then
                Exit Do  ' break off when finding the NULL terminator
            End If
            Select Case EncodedChar
                Case 66 To 117, 128 To 137, 192 To 201, 255
                    str = str & DecodeChar(CByte(EncodedChar))
                Case Else
                    ' if Use DTE2 Table is true and the char is not a single char, join it to the following one
                    If UseDTETable And (EncodedChar < &HA Or EncodedChar >= &H80) Then
                        Select Case EncodedChar
                            'DTE Special Cases:
                            Case &H1, &H9 'These should be dealt on dumping
                                ' Both codes produce the same tag, so the decoded text alone
                                ' cannot tell them apart.
                                str &= "<E>"
                            Case &H2
                                str &= "<2>"
                            Case &H3
                                str &= "<M" & ArrayRef(Offset + I + 1) & ">"
                                I = I + 1
                            Case &H4
                                ' Code 4 inserts a 6-byte item name from 7A910h + param * 6; param
                                ' 2 reads from 7A91Ch. Like the pair table, this reads
                                ' Main.FF4Rom, not ArrayRef.
                                str &= Fnct.DecodeName(Main.FF4Rom, &H7A910 + (ArrayRef(Offset + I + 1) * 6), 6)
                                I = I + 1
                            Case &H5
                                str &= "<W" & ArrayRef(Offset + I + 1) & ">"
                                I = I + 1
                            Case &H6
                                str &= "<C>"
                            Case &H7
                                str &= "<I>"
                            Case &H8
                                str &= "<A>"
                            ' Each code from 80h indexes a two-byte pair: code 90h reads 99920h
                            ' and 99921h.
                            Case Else  ' Reads DTE (8bit -> 16bit) Table from &H99900
                                str &= DecodeChar(Main.FF4Rom(&H99900 + ((EncodedChar - &H80) * 2)))
                                str &= DecodeChar(Main.FF4Rom(&H99901 + ((EncodedChar - &H80) * 2)))
                        End Select
                    Else  ' if it is not in the table or UseDTETable is false, returns it as coded value
                        ' The "@nnn" form always has three decimal digits, which is the form
                        ' EncodeName reads back.
                        str = str & "@" & Format(EncodedChar, "000")
                    End If
            End Select
            I = I + 1
        Loop
        Return RTrim(str)
    End Function
    ''' <summary>
    ''' Output is always exactly NameLength bytes. Extra text is dropped and unused bytes are filled
    ''' with FFh (space). Every "@" must be followed by three digits with a value of at most 255, as
    ''' VerifyString ensures, or the reads below fail.
    ''' </summary>
    Public Shared Function EncodeName(ByVal NewString As String, ByVal NameLength As Integer) As Byte()
        ' This function splits until NameLength String into Array(NameLength)
        Dim I, J, CharNumber As Integer
        Dim EncodedString(NameLength - 1) As Byte
        For I = 0 To NewString.Length - 1
            If J > NameLength - 1 Then
                Exit For
            End If
            If NewString.Chars(I) = "@" Then
                ' The tag counts as one byte of output but four characters of input.
                CharNumber = CInt(NewString.Chars(I + 1) & NewString.Chars(I + 2) & NewString.Chars(I + 3))
                EncodedString(J) = CByte(CharNumber)
                J = J + 1
                I = I + 3
            Else
                ' Characters with no mapping are written as FFh, a space.
                EncodedString(J) = EncodeChar(NewString.Chars(I))
                J = J + 1
            End If
        Next
        For I = J To NameLength - 1
            EncodedString(I) = &HFF
        Next
        Return EncodedString
    End Function
    Private Shared Function DecodeChar(ByVal EncodedChar As Byte) As Char
        ' Start converting Hex values of chars (FF4) into Unicode Ex: 66 -> A
        Select Case EncodedChar
            ' 66-91 are A-Z (66 gives "A"), 92-117 are a-z, 128-137 are 0-9.
            Case 66 To 91
                Return Chr(EncodedChar - 1)
            Case 92 To 117
                Return Chr(EncodedChar + 5)
            Case 128 To 137
                Return Chr(EncodedChar - 80)
            Case &HC0
                Return "'"
            Case &HC1
                Return "."
            Case &HC2
                Return "-"
            Case &HC3
                Return "_"
            Case &HC4
                Return "!"
            Case &HC5
                Return "?"
            Case &HC6
                Return "%"
            Case &HC7
                Return "/"
            Case &HC8
                Return ":"
            Case &HC9
                Return ","
            Case &HFF
                Return " "
            Case 0
                Return vbNullChar
            Case Else   ' Missing conversions
                Return "@"
        End Select
    End Function
    Private Shared Function EncodeChar(ByVal DecodedChar As Char) As Byte
        ' Start converting ASCII values of chars (unicode) into FF4 Hex values Ex: a -> 66
        Select Case (Asc(DecodedChar))
            Case 65 To 90
                Return CByte(Asc(DecodedChar) + 1)
            Case 97 To 122
                Return CByte(Asc(DecodedChar) - 5)
            Case 48 To 57
                Return CByte(Asc(DecodedChar) + 80)
            Case 39
                Return &HC0
            Case 46
                Return &HC1
            Case 45
                Return &HC2
            Case 95
                Return &HC3
            Case 33
                Return &HC4
            Case 63
                Return &HC5
            Case 37
                Return &HC6
            Case 47
                Return &HC7
            Case 58
                Return &HC8
            Case 44
                Return &HC9
            Case 32
                Return &HFF
            Case 0
                Return CByte(0)
            Case Else   ' Missing conversions
                Return &HFF
        End Select
    End Function
    ''' <summary>
    ''' Bits are read least significant first across consecutive bytes: result bit i is bit (i Mod
    ''' 8) of byte i \ 8. Bytes 34h 12h with BitLength 12 give 234h. A BitLength above 31 would
    ''' reach the sign bit.
    ''' </summary>
    Public Shared Function DecodeNumber(ByRef ArrayRef() As Byte, ByVal offset As Integer, ByVal BitLength As Integer) As Integer
        Dim i, NumberValue As Integer
        For i = 0 To BitLength - 1
            NumberValue = NumberValue + (BitValue(ArrayRef(offset + (i \ 8)), (i Mod 8)) << i)
        Next
        Return NumberValue
    End Function
    ''' <summary>
    ''' BitStart moves the first bit read and may exceed 7. Byte 34h with BitStart 4 and BitLength 4
    ''' gives 3.
    ''' </summary>
    Public Shared Function DecodeNumber(ByRef ArrayRef() As Byte, ByVal offset As Integer, ByVal BitStart As Integer, ByVal BitLength As Integer) As Integer
        Dim i, NumberValue As Integer
        For i = 0 To BitLength - 1
            NumberValue = NumberValue + (BitValue(ArrayRef(offset + ((i + BitStart) \ 8)), ((i + BitStart) Mod 8)) << i)
        Next
        Return NumberValue
    End Function
    Public Shared Function BitValue(ByVal ByteValue As Byte, ByVal BitNumber As Integer) As Integer
        ' Only the low 3 bits of BitNumber are used, so 9 reads bit 1.
        Return CInt(((ByteValue >> (BitNumber And 7)) Mod 2))
    End Function
    Public Shared Function BitBValue(ByVal IntValue As Integer, ByVal BitNumber As Integer) As Boolean
        Return CBool(IIf(((IntValue >> BitNumber) Mod 2) = 0, False, True))
    End Function

    Public Shared Function FF4CharToUnicode(ByVal FF4Char As Integer) As Integer
        Select Case FF4Char
            Case 66 To 91
                Return FF4Char - 1
            Case 92 To 117
                Return FF4Char + 5
            Case 128 To 137
                Return FF4Char - 80
            Case &HC0
                Return &H27
            Case &HC1
                Return &H2E
            Case &HC2
                Return &H2D
            Case &HC3
                Return &H5F
            Case &HC4
                Return &H21
            Case &HC5
                Return &H3F
            Case &HC6
                Return &H25
            Case &HC7
                Return &H2F
            Case &HC8
                Return &H3A
            Case &HC9
                Return &H2C
            Case &HFF
                Return &H20
            Case 0
                Return 0
            Case Else
                Return 0
        End Select
    End Function
    Public Shared Function UnicodeToFF4Char(ByVal UnicodeNo As Integer) As Integer
        Select Case UnicodeNo
            Case &H41 To &H5A
                Return UnicodeNo + 1
            Case &H61 To &H7A
                Return UnicodeNo - 5
            Case &H30 To &H39
                Return UnicodeNo + 80
            Case &H27
                Return &HC0
            Case &H2E
                Return &HC1
            Case &H2D
                Return &HC2
            Case &H5F
                Return &HC3
            Case &H21
                Return &HC4
            Case &H3F
                Return &HC5
            Case &H25
                Return &HC6
            Case &H2F
                Return &HC7
            Case &H3A
                Return &HC8
            Case &H2C
                Return &HC9
            Case &H20
                Return &HFF
            Case 0
                Return 0
            Case Else
                Return &HFF
        End Select
    End Function

    ''' <summary>
    ''' Pads with leading zeros to Length digits but never truncates: ToHex(255, 4) is "00FF" and
    ''' ToHex(4096, 2) is "1000".
    ''' </summary>
    Public Shared Function ToHex(ByVal Number As Integer, ByVal Length As Integer) As String
        ' This functions adds '0' to the left of the hex number, to fix the number of digit of VB
        Dim i As Integer
        Dim BaseString As Object = "" ' Create an empty string 
        Do While i < Length - Hex(Number).Length
            BaseString = BaseString & "0"
            i = i + 1
        Loop
        Return CStr(BaseString & Hex(Number))
    End Function

    Public Shared Function GetDescription(ByRef ArrayRef() As Byte, ByVal Offset As Integer, ByVal DescNumber As Integer) As String
        Dim i As Integer
        Dim TmpOffset As Integer = Offset
        ' start reading Rom and get each description's lenght. Repeat until which we want
        For i = 0 To 59
            Dim TmpString As String = Fnct.DecodeName(ArrayRef, TmpOffset, False)
            ' The decoded text may be shorter (trailing FFh) or longer ("@nnn" tags) than the
            ' bytes read, so the next description starts after the 00h terminator.
            TmpOffset = Array.IndexOf(ArrayRef, CByte(0), TmpOffset) + 1
            If i = DescNumber Then
                Return TmpString
            End If
        Next
        Return ""
    End Function

    Public Shared Function GetColor2(ByRef ArrayRef() As Byte, ByVal Offset As Integer) As Color
        ' start converting a 2bytes color into .NET Color, it's like GetColor() but works at original code found in FF4 (color block)
        Dim RedComp, GreenComp, BlueComp As Integer
        RedComp = ArrayRef(Offset) And 31
        GreenComp = (ArrayRef(Offset) >> 5) + ((ArrayRef(Offset + 1) And 3) << 3)
        BlueComp = (ArrayRef(Offset + 1) >> 2) And 31
        Return Color.FromArgb(RedComp * 8, GreenComp * 8, BlueComp * 8)
    End Function

    ''' <summary>
    ''' SNES colours are 15 bits, little-endian: red in bits 0-4, green in bits 5-9, blue in bits
    ''' 10-14, and bit 15 is ignored. Bytes E0h 03h give green 7 + (3 &lt;&lt; 3) = 31, so
    ''' FromArgb(0, 248, 0). Components are scaled by 8, so the brightest is 248, not 255.
    ''' </summary>
    Public Shared Function GetColor(ByRef ArrayRef() As Byte, ByVal Offset As Integer, Optional ByVal AlphaValue As Integer = 255) As Color
        ' start converting a 16bit color into .NET Color(with transparency)
        Dim RedComp, GreenComp, BlueComp As Integer
        RedComp = ArrayRef(Offset) And &H1F
        GreenComp = (ArrayRef(Offset) >> 5) + ((ArrayRef(Offset + 1) And 3) << 3)
        BlueComp = (ArrayRef(Offset + 1) >> 2) And &H1F
        Return Color.FromArgb(AlphaValue, RedComp * 8, GreenComp * 8, BlueComp * 8)
    End Function
    ''' <summary>
    ''' Each component loses its low 3 bits, so a round trip through GetColor rounds down to a
    ''' multiple of 8 (200 stays 200, 255 becomes 248). Green is split: its low 3 bits go to bits
    ''' 5-7 of the first byte and its high 2 bits to bits 0-1 of the second. Bit 15 is always
    ''' written as 0.
    ''' </summary>
    Public Shared Sub PutColor(ByRef ArrayRef() As Byte, ByVal Offset As Integer, ByVal NewColor As Color)
        ' start converting a .NET Color into a 16bit color
        ArrayRef(Offset) = CByte((NewColor.R \ 8) + ((NewColor.G \ 8) Mod 8 << 5))
        ArrayRef(Offset + 1) = CByte(((NewColor.G \ 8) >> 3) + ((NewColor.B \ 8) << 2))
    End Sub
    ''' <summary>
    ''' Components are expected in 0-255; larger values can overflow CByte.
    ''' </summary>
    Public Shared Sub PutColor(ByRef ArrayRef() As Byte, ByVal Offset As Integer, ByVal RedComp As Integer, ByVal GreenComp As Integer, ByVal BlueComp As Integer)
        ' start converting color values into a 16bit color
        ArrayRef(Offset) = CByte((RedComp \ 8) + (((GreenComp \ 8) And 7) << 5))
        ArrayRef(Offset + 1) = CByte(((GreenComp \ 8) >> 3) + ((BlueComp \ 8) << 2))
    End Sub

    ''' <summary>
    ''' Draws one 8x8 SNES planar tile. Each row takes two bytes, bitplane 1 then bitplane 2. For
    ''' bps 4 the rows of planes 3 and 4 follow the same way 16 bytes later (32 bytes per tile). For
    ''' bps 3, plane 3 is one byte per row after byte 16 (24 bytes). Any other bps is drawn as 2
    ''' bitplanes.
    ''' </summary>
    Public Shared Sub DrawTile(ByRef ArrayRef() As Byte, ByVal Offset As Integer, ByRef PaletteArray() As Byte, ByVal PaletteOffset As Integer, ByVal bps As Integer, ByRef TargetGFX As System.Drawing.Graphics, ByVal TargetX As Integer, ByVal TargetY As Integer, ByVal PixelSize As Integer, ByVal TransparentColor As Color, ByVal ReplacementColor As Color)
        Dim BitPoint As Integer
        Dim ColorNumber As Integer
        Dim PixelBrush As New SolidBrush(Color.Black)

        For BitPoint = 0 To 63
            ' READ FROM AN ARRAY, PUT IN A COMMON USED ARRAY AND THEN JOIN BITPLANES FOR EACH BPS

            ColorNumber = Fnct.BitValue(ArrayRef(Offset + ((BitPoint \ 8) * 2)), 7 - (BitPoint Mod 8))                                    ' Bitplane #1
            ColorNumber = ColorNumber + (Fnct.BitValue(ArrayRef(Offset + ((BitPoint \ 8) * 2) + 1), 7 - (BitPoint Mod 8)) << 1)           ' Bitplane #2
            Select Case bps
                Case 3                                                                                                                   ' Bitplane #3
                    ColorNumber = ColorNumber + (Fnct.BitValue(ArrayRef(Offset + (BitPoint \ 8) + 16), 7 - (BitPoint Mod 8)) << 2)
                Case 4                                                                                                                   ' Bitplane #3 and #4
                    ColorNumber = ColorNumber + (Fnct.BitValue(ArrayRef(Offset + ((BitPoint \ 8) * 2) + 16), 7 - (BitPoint Mod 8)) << 2)
                    ColorNumber = ColorNumber + (Fnct.BitValue(ArrayRef(Offset + ((BitPoint \ 8) * 2) + 17), 7 - (BitPoint Mod 8)) << 3)
            End Select
            ' Each palette entry is two bytes, so colour index 5 is read at PaletteOffset + 10.
            ' The palette must hold 2^bps entries.
            PixelBrush.Color = Fnct.GetColor(PaletteArray, PaletteOffset + (ColorNumber * 2))
            ' Color.Equals also compares whether a colour is named, so TransparentColor must be
            ' built with Color.FromArgb and alpha 255 to match a palette colour.
            If PixelBrush.Color.Equals(TransparentColor) Then PixelBrush.Color = ReplacementColor
            ' GetColor never returns Color.Empty, so a pixel is skipped only when ReplacementColor
            ' is Color.Empty. That leaves the target background showing through.
            If Not PixelBrush.Color.Equals(Color.Empty) Then TargetGFX.FillRectangle(PixelBrush, TargetX + ((BitPoint Mod 8) * PixelSize), TargetY + ((BitPoint \ 8) * PixelSize), PixelSize, PixelSize)
        Next
        PixelBrush.Dispose()
    End Sub

    Public Shared Sub DrawTile(ByRef ArrayRef() As Byte, ByVal Offset As Integer, ByRef PaletteArray() As Byte, ByVal PaletteOffset As Integer, ByVal bps As Integer, ByRef TargetGFX As System.Drawing.Graphics, ByVal TargetX As Integer, ByVal TargetY As Integer, ByVal PixelSize As Integer, ByVal TransparentColor As Integer, ByVal ReplacementColor As Color)
        ' same as the above function, but you set a color number as the transparent color
        ' (a simple zero could work, but in that way you could specify tile with 0123012301 ...to itself
        Dim BitPoint As Integer
        Dim ColorNumber As Integer
        Dim PixelBrush As New SolidBrush(Color.Black)
        For BitPoint = 0 To 63
            ColorNumber = Fnct.BitValue(ArrayRef(Offset + ((BitPoint \ 8) * 2)), 7 - (BitPoint Mod 8))
            ColorNumber = ColorNumber + (Fnct.BitValue(ArrayRef(Offset + ((BitPoint \ 8) * 2) + 1), 7 - (BitPoint Mod 8)) << 1)
            Select Case bps
                Case 3
                    ColorNumber = ColorNumber + (Fnct.BitValue(ArrayRef(Offset + (BitPoint \ 8) + 16), 7 - (BitPoint Mod 8)) << 2)
                Case 4
                    ColorNumber = ColorNumber + (Fnct.BitValue(ArrayRef(Offset + ((BitPoint \ 8) * 2) + 16), 7 - (BitPoint Mod 8)) << 2)
                    ColorNumber = ColorNumber + (Fnct.BitValue(ArrayRef(Offset + ((BitPoint \ 8) * 2) + 17), 7 - (BitPoint Mod 8)) << 3)
            End Select
            PixelBrush.Color = Fnct.GetColor(PaletteArray, PaletteOffset + (ColorNumber * 2))
            ' Matching by index rather than by colour means a palette entry that repeats the
            ' transparent colour under another index is still drawn. An index outside the tile's
            ' range turns transparency off.
            If ColorNumber = TransparentColor Then PixelBrush.Color = ReplacementColor
            If Not PixelBrush.Color.Equals(Color.Empty) Then TargetGFX.FillRectangle(PixelBrush, TargetX + ((BitPoint Mod 8) * PixelSize), TargetY + ((BitPoint \ 8) * PixelSize), PixelSize, PixelSize)
        Next
        PixelBrush.Dispose()
    End Sub
    ''' <summary>
    ''' Copies every pixel with its alpha as-is, without blending. The whole source must fit inside
    ''' ToBitmap at TargetX, TargetY, or SetPixel throws.
    ''' </summary>
    Public Shared Sub InsertBitmap(ByRef FromBitmap As Bitmap, ByRef ToBitmap As Bitmap, ByVal TargetX As Integer, ByVal TargetY As Integer)
        Dim x, y As Integer
        Dim PixelColor As Color
        For y = 0 To FromBitmap.Height - 1
            For x = 0 To FromBitmap.Width - 1
                PixelColor = FromBitmap.GetPixel(x, y)
                ToBitmap.SetPixel(TargetX + x, TargetY + y, PixelColor)
            Next
        Next
    End Sub
End Class
