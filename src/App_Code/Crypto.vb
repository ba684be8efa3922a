Namespace Passwordstate.Crypto

    Public Module CryptoFunctions

        ' Text holds two hex digits for each character, XORed with the Key's characters in turn.
        Public Function XORDecryption(ByVal Key As String, ByVal Text As String) As String
            Dim Result As New System.Text.StringBuilder
            For i As Integer = 0 To Text.Length \ 2 - 1
                Result.Append(ChrW(Convert.ToInt32(Text.Substring(i * 2, 2), 16) Xor AscW(Key(i Mod Key.Length))))
            Next
            Return Result.ToString
        End Function

    End Module

End Namespace
