''' <summary>
''' Decodes a string of hexadecimal digit pairs into text. The digits become bytes, and the byte
''' just past the middle sets the text length. Each character is 255 minus a byte read either from
''' the front or from beyond that middle byte.
''' </summary>
Public Class Chiave15gradi
    Public Shared Function Decodifica(sInput As String) As String
        Decodifica = ""
        Dim bytePos As Integer, pos1 As Integer, pos2 As Integer
        Try
            Dim sTemp As String = ""
            ' Inserts a dash before every second digit so Split yields two-digit tokens; an
            ' odd-length input leaves a one-digit final token.
            For bytePos = 0 To sInput.Length - 1
                If bytePos > 0 AndAlso bytePos Mod 2 = 0 Then
                    sTemp += "-"
                End If
                sTemp += sInput.Substring(bytePos, 1)
            Next
            Dim aTokens = sTemp.Split(Convert.ToChar("-"))
            Dim aInput(aTokens.Length - 1) As Byte
            For bytePos = 0 To aTokens.Length - 1
                aInput(bytePos) = Byte.Parse(aTokens(bytePos), Globalization.NumberStyles.HexNumber)
            Next
            ' With 10 tokens, pos1 is 10 \ 2 + 1 = 6.
            pos1 = Convert.ToInt32(aTokens.Length \ 2) + 1

            ' A length byte of 255 gives 0, so the function returns an empty string.
            Dim length As Integer = 255 - aInput(pos1)

            If length > 0 Then
                Dim sbOutput As New System.Text.StringBuilder(length)
                For bytePos = 0 To length - 1
                    pos2 = bytePos + 2
                    ' Odd output positions are shifted by pos1: with pos1 = 6, character 1 reads
                    ' byte 9 while character 2 reads byte 4.
                    If pos2 Mod 2 = 1 Then
                        pos2 += pos1
                    End If
                    sbOutput.Append(Chr(255 - aInput(pos2)))
                Next
                Decodifica = sbOutput.ToString
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
