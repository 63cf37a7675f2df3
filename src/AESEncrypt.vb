Imports Microsoft.VisualBasic
Imports System.Text
Imports System.Security.Cryptography

Public Class AESEncrypt


    Public Shared Function Encryptcustomerdata(ByVal ciphertext As String, ByVal nbits As Integer) As String

        Dim Count As Integer

        ' CInt rounds halves to even, so a 5-character input gives 2 (2.5 to 2) and a 7-character
        ' one gives 4 (3.5 to 4); s1 takes that many leading characters and s2 takes the rest.
        Dim halflength As Integer = CInt(ciphertext.Length / 2)
        Dim length As Integer = ciphertext.Length

        Dim s1 As String = ciphertext.Substring(0, halflength)
        Dim s2 As String = ciphertext.Substring(halflength)

        ' The two halves are placed in swapped order between fixed marker strings before the whole
        ' text is reversed, so neither half ends up in its original position.
        ciphertext = "#^9i/==" & s2 & "/cf%%6!9" & s1 & "//4$$*&*g//9j"

        Dim myreverse = StrReverse(ciphertext)
        ' Counts the divisors of nbits: 12 gives 1, 2, 3, 4, 6 and 12, so Count is 6, while zero
        ' or a negative nbits skips the loop and leaves Count at 0.
        For i As Integer = 1 To nbits
            If nbits Mod i = 0 Then
                Count = Count + 1
            End If
        Next

        myreverse = "e@#*&()3" & myreverse & ".d6(4d82<" & Count & "9j/=="
        Return myreverse
    End Function

    ''' <summary>
    ''' Drops the first seven characters, reverses the rest and cuts two pieces out around the
    ''' marker strings; nbits is not read. Any exception, such as one caused by a missing marker or
    ''' a negative length, is caught and returned as an empty string.
    ''' </summary>
    Public Shared Function Decryptcustomerdata(ByVal ciphertext As String, ByVal nbits As Integer) As String

        Try
            Dim bz As String = ciphertext.Substring(7)

            Dim Cb As String = StrReverse(bz)

            Dim Cb1 As String = Cb.Substring(Int32.Parse(Cb.IndexOf("/cf%%6!9")) + 8)
            Cb1 = Cb1.Substring(0, Cb1.Length - 14)

            Dim Cb2 As String = Cb.Substring(Int32.Parse(Cb.IndexOf("#^9j/==")) + 7, Cb.IndexOf("/cf%%6!9") - 6)
            Cb2 = Cb2.Substring(17)
            Dim ReturnString As String = Cb1 & Cb2
            Return ReturnString
        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Reverses the input and appends a fixed block built from key, followed by the divisor count
    ''' of nbits computed as in Encryptcustomerdata; nbits 6 gives 4 (1, 2, 3 and 6).
    ''' </summary>
    Public Shared Function Encryptmine(ByVal ciphertext As String, ByVal nbits As Integer) As String

        Dim Count As Integer
        Dim encryptedtext As String
        Dim key = "<ENCRYPTION_KEY>"
        Dim myreverse = StrReverse(ciphertext)
        Dim g As String = StrReverse("^@9" & key & "p(")
        For i As Integer = 1 To nbits
            If nbits Mod i = 0 Then
                Count = Count + 1
            End If
        Next

        encryptedtext = "@$20" & myreverse & "%8$$" & g & "d82<" & Count & "=="

        Return encryptedtext
    End Function
    ''' <summary>
    ''' Takes everything after the four-character prefix up to the first "%8$$", reverses it back
    ''' and deletes any "(j&gt;&amp;" pieces; nbits is not read.
    ''' </summary>
    Public Shared Function Decryptmine(ByVal ciphertext As String, ByVal nbits As Integer) As String
        Dim text As String = ciphertext
        Dim index As Integer
        Dim myreverse As String
        ' The first occurrence of the marker ends the slice. If the marker is absent, IndexOf
        ' yields -1, and a negative length makes Substring throw; with no Try block here, the
        ' exception reaches the caller.
        index = text.IndexOf("%8$$")
        text = text.Substring(4, index - 4)
        index = text.IndexOf("(j>&")
        myreverse = StrReverse(text)
        myreverse = myreverse.Replace("(j>&", "")
        Return myreverse
    End Function

    ''' <summary>
    ''' Percent-encodes each character that is not an ASCII letter or digit as "%" plus two
    ''' uppercase hex digits: a space (32) becomes %20 and a line feed (10) becomes %0A because of
    ''' the "0" padding. An empty or Nothing input returns an empty string, since Len gives 0.
    ''' </summary>
    Public Function URLEncode(ByVal txt As String) As String

        SetSafeChars()

        Dim i As Integer
        Dim sChar As String
        Dim iCode As Integer
        Dim sTmp As String

        sTmp = ""
        For i = 1 To Len(txt)
            sChar = Mid(txt, i, 1)
            iCode = Asc(sChar)

            ' m_SafeChar only covers codes 0 to 255, so a character whose Asc value falls outside
            ' that range throws IndexOutOfRangeException.
            If m_SafeChar(iCode) Then
                sTmp = sTmp & sChar
            Else
                sTmp = sTmp & "%" & Right("0" & Hex(iCode), 2)
            End If
        Next i

        URLEncode = sTmp

    End Function 'UrlEncode

    ''' <summary>
    ''' Lookup table indexed by character code, where True marks characters that URLEncode copies
    ''' unchanged; SetSafeChars fills it on first use.
    ''' </summary>
    Private m_SafeChar(0 To 255) As Boolean

    'Sets all the Safe Chars (ASCII)
    Private Sub SetSafeChars()

        ' A Static local in an instance method keeps its value per object, so the table is filled
        ' once per AESEncrypt instance, on its first URLEncode call.
        Static bIsSet As Boolean
        Dim i As Integer

        If bIsSet Then
            Exit Sub
        Else
            bIsSet = True
        End If

        ' Only 48-57, 65-90 and 97-122, the ASCII digits and letters, are marked safe; all
        ' punctuation and every code above 122 gets encoded.
        For i = 0 To 47 : m_SafeChar(i) = False : Next
        For i = 48 To 57 : m_SafeChar(i) = True : Next
        For i = 58 To 64 : m_SafeChar(i) = False : Next
        For i = 65 To 90 : m_SafeChar(i) = True : Next
        For i = 91 To 96 : m_SafeChar(i) = False : Next
        For i = 97 To 122 : m_SafeChar(i) = True : Next
        For i = 123 To 255 : m_SafeChar(i) = False : Next

    End Sub    'SetSafeChars

    ''' <summary>
    ''' Hashes the UTF-8 bytes of the input and returns 64 uppercase hex characters; the SHA512
    ''' variant below returns 128.
    ''' </summary>
    Public Shared Function GenerateSHA256String(ByVal inputString As String) As String
        Dim sha256 As SHA256 = SHA256.Create()
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(inputString)
        Dim hash As Byte() = sha256.ComputeHash(bytes)
        Return GetStringFromHash(hash)
    End Function

    Public Shared Function GenerateSHA512String(ByVal inputString As String) As String
        Dim sha512 As SHA512 = SHA512.Create()
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(inputString)
        Dim hash As Byte() = sha512.ComputeHash(bytes)
        Return GetStringFromHash(hash)
    End Function
    ''' <summary>
    ''' Formats each byte with "X2", giving two uppercase hex digits with a leading zero, so byte 10
    ''' becomes 0A and the result is twice as long as the hash.
    ''' </summary>
    Private Shared Function GetStringFromHash(ByVal hash As Byte()) As String
        Dim result As New StringBuilder()
        For i As Integer = 0 To hash.Length - 1
            result.Append(hash(i).ToString("X2"))
        Next
        Return result.ToString()
    End Function

End Class
