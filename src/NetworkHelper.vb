''' <summary>
''' Holds shared connection state and small text helpers. Reachability is a single ping in which any
''' failure counts as unreachable. StripNoiseTokens deletes punctuation characters. EncodeUtf8 and
''' DecodeUtf8 convert between characters and one-, two- or three-byte UTF-8 sequences stored one
''' byte per character, and each reverses the other. DecryptIfEncrypted hands marked text to the
''' shared Encryptor, using the module's provider and password fields.
''' </summary>
Module NetworkHelper
    Friend SessionToken As String
    Friend ServerAddress As String
    Friend MsgBoxAnswer As Integer
    Friend EncryptionPassword As String = "qazplm"
    Friend EncryptionProvider As Integer = 5
    Friend Encryptor As KellermanSoftware.NetEncryptionLibrary.Encryption = New KellermanSoftware.NetEncryptionLibrary.Encryption("IxlaVel", "2015")

    Friend Function IsHostReachable(ByVal address As String) As Boolean
        Dim netPing As System.Net.NetworkInformation.Ping = New System.Net.NetworkInformation.Ping()
        Try
            ' Send throws for hosts it cannot resolve, and the Catch turns that into False as
            ' well.
            If netPing.Send(address).Status = System.Net.NetworkInformation.IPStatus.Success Then
                Return True
            End If
            Return False
        Catch
            Return False
        Finally
            ' Finally disposes the Ping on every path, including the returns inside Try.
            netPing.Dispose()
        End Try
    End Function

    Friend Function StripNoiseTokens(ByVal temp As String) As String
        Dim arr() As String
        arr = New String() {"!", "@", "#", "$", "%", "^", "&", "*", "(", ")", "+", "=", "_", ";", ":", "'"}
        For i = 0 To arr.GetUpperBound(0)
            ' Each token is removed wherever it appears, so "a!b_c" becomes "abc".
            temp = temp.Replace(arr(i), String.Empty)
        Next
        Return temp
    End Function

    Friend Function DecodeUtf8(ByVal Text As String) As String
        '
        ' convert (Unicode to literal) string
        '
        Dim C1 As Long = 0
        Dim C2 As Integer = 0
        Dim C3 As Integer = 0

        DecodeUtf8 = String.Empty

        For C1 = 1 To Len(Text)
            C2 = Asc(Mid(Text, C1, 1))
            ' upto 127 just take as is
            If C2 > 127 Then
                ' A clear 0x20 bit marks a two-byte lead, so 0xC3 0xA9 gives 3*64 + 41 = 233
                ' ("é").
                If (C2 And &H20) = 0 Then
                    C3 = Asc(Mid(Text, C1 + 1, 1))

                    DecodeUtf8 = DecodeUtf8 & ChrW((C2 And &H1F) * 64 + (C3 And &H3F))
                    ' This skips the continuation byte just consumed; the For loop then adds one
                    ' more.
                    C1 = C1 + 1

                Else
                    C3 = Asc(Mid(Text, C1 + 1, 1))
                    Dim C4 As Integer = Asc(Mid(Text, C1 + 2, 1))

                    ' For a three-byte lead, the low four bits supply bits 12 to 15 of the
                    ' character.
                    DecodeUtf8 = DecodeUtf8 & ChrW((C2 And &HF) * 16 * 256 + (C3 And &H3F) * 64 + (C4 And &H3F))
                    C1 = C1 + 2

                End If
            Else
                DecodeUtf8 = DecodeUtf8 & Chr(C2)

            End If

        Next

    End Function

    Friend Function EncodeUtf8(ByVal sData As String) As String

        Dim lChar As Integer

        EncodeUtf8 = ""

        lChar = 0

        Dim nC As Integer

        ' convert characters in string into unicode
        '
        nC = 0
        For nC = 1 To Len(sData)
            lChar = AscW(Mid(sData, nC, 1))
            If lChar < &H80 Then
                EncodeUtf8 = EncodeUtf8 + Mid(sData, nC, 1)
            ElseIf (lChar > &H7F) And (lChar < &H800) Then
                ' construct appropriate bit sequence
                ' 192 = 11000000
                ' 128 = 10000000
                EncodeUtf8 = EncodeUtf8 + Chr(lChar \ 64 Or &HC0)
                EncodeUtf8 = EncodeUtf8 + Chr((lChar And &H3F) Or &H80)
            Else
                ' Construct appropriate bit sequence. Logic same as for previous case
                ' but with a bitwise op thrown in for good measure
                ' 224 = 11100000
                ' 128 = 10000000
                EncodeUtf8 = EncodeUtf8 + Chr(((lChar \ &H1000) And &HF) Or &HE0)
                EncodeUtf8 = EncodeUtf8 + Chr(((lChar \ 64) And &H3F) Or &H80)
                EncodeUtf8 = EncodeUtf8 + Chr((lChar And &H3F) Or &H80)
            End If
        Next
    End Function

    Friend Function DecryptIfEncrypted(ByVal cipherText As String) As String

        If cipherText.Length = 0 Then
            Return String.Empty
        End If

        ' Left returns the whole string when it is shorter than four characters; text without the
        ' "0xAA" preamble is passed through unchanged.
        Dim preamble As String = Left(cipherText, 4)

        If preamble = "0xAA" Then
            Dim plainText As String = Encryptor.DecryptString(EncryptionProvider, EncryptionPassword, cipherText)
            Return plainText
        Else
            Return cipherText
        End If

    End Function

End Module
