''' <summary>
''' Holds licence state fields and a reversible character encoding. Encryption builds a plain text
''' from "PR", today's date, "True" and "001", XORs each character with a repeating seed character
''' and writes each result as two hex digits. Decryption reads those hex pairs back and XORs them
''' with the same seed sequence. Both start at seed position 1 and wrap with Mod, so each character
''' position gets the same seed character in both directions.
''' </summary>
Module ALgemeen
    Public Licentie_Evaluatie As Boolean
    Public Licentie_Datum As Date
    Public Licentie_Code As String
    Public Temp_Licentie As String
    Public Function Decryption(ByRef Code As String) As String
        Try
            Dim seedIndex As Short
            Dim seedChar, codeByte As Byte
            Dim seedLength, codeLength As Short
            Dim letter As String
            Dim result As String = String.Empty
            Dim i As Integer
            Dim seed As String = "Jan de Vries"
            codeLength = Code.Length
            seedLength = seed.Length
            seedIndex = 1
            ' Reads the hex string two digits at a time; an odd trailing digit makes Substring
            ' throw, which ends in the Catch.
            For i = 1 To codeLength Step 2
                ' Seed is uitbreiding van Code
                seedChar = Asc(seed.Substring(seedIndex Mod seedLength, 1))
                seedIndex += 1
                'Voer een exclusive OR uit om versleuteling te maken
                codeByte = CShort("&H" & Code.Substring(i - 1, 2))
                letter = Chr(seedChar Xor codeByte)
                result &= letter
            Next i
            Decryption = result
        Catch ex As Exception
            ' Any parse failure returns an empty string rather than a partial result.
            Decryption = String.Empty
            Err.Clear()
        End Try
    End Function

    Public Function Encryption() As String
        'Versleutelen en coderen
        Dim i As Short
        Dim seedChar, sourceChar As Byte
        Dim seedLength, sourceLength As Short
        Dim Enc, Source As String
        Dim result, Seed As String

        result = String.Empty
        Seed = "Jan de Vries"

        Source = "PR"
        ' The plain text is 2+10+4+3 = 19 characters, so the result is 38 hex digits.
        Source = Source & Today.ToString("dd-MM-yyyy")
        Source = Source & "True"
        Source = Source & "001"

        sourceLength = Source.Length
        seedLength = Seed.Length

        For i = 1 To sourceLength

            ' With the 12-character seed, i = 12 wraps to seed position 0.
            seedChar = Asc(Seed.Substring(i Mod seedLength, 1))
            sourceChar = Asc(Source.Substring(i - 1, 1))

            ' XOR on values
            Enc = Hex(seedChar Xor sourceChar)
            ' Hex drops leading zeros, so a value such as 5 becomes "05" and Decryption can rely
            ' on fixed two-digit pairs.
            If Enc.Length = 2 Then
            Else
                Enc = "0" & Enc
            End If
            result += Enc
        Next i
        Encryption = result

    End Function
End Module
