Imports System.Security.Cryptography

Namespace Passwordstate

    Public Module RandomPassword

        ' A random password from the character sets switched on, its length between MinimumLength and MaximumLength.
        ' With RestrictLetters, AllowedLetters is the set of letters used. The other options are not used by this program.
        Public Function Generate(ByVal LowerCaseLetters As Boolean, ByVal UpperCaseLetters As Boolean, ByVal MinimumLength As Integer, ByVal MaximumLength As Integer,
                                 ByVal Brackets As Boolean, ByVal SpecialCharacters As Boolean, ByVal Numbers As Boolean, ByVal HigherAnsi As Boolean,
                                 ByVal Spaces As Boolean, ByVal RestrictLetters As Boolean, ByVal AllowedLetters As String, ByVal ExcludeCharacters As Boolean,
                                 ByVal ExcludedCharacters As String, ByVal MinimumWords As Integer, ByVal MaximumWords As Integer, ByVal WordPattern As String,
                                 ByVal WordSeparator As String, ByVal PatternLength As Integer, ByVal Pattern As String, ByVal UsePattern As Boolean,
                                 ByVal Prefix As String) As String
            ' Only lower-case letters (or AllowedLetters in their place) and digits go into the
            ' set; the other character switches do not change it. With both off, Characters is
            ' empty and the Mod by its length throws.
            Dim Characters As String = ""
            If LowerCaseLetters Then Characters &= If(RestrictLetters, AllowedLetters, "abcdefghijklmnopqrstuvwxyz")
            If Numbers Then Characters &= "0123456789"
            Using rng As New RNGCryptoServiceProvider
                Dim Bytes(3) As Byte
                rng.GetBytes(Bytes)
                ' Length is MinimumLength plus a random remainder from 0 to Maximum minus Minimum.
                ' For example, 8 and 12 give Mod 5, so 8 to 12 characters. A MaximumLength below
                ' MinimumLength gives a zero or negative divisor, which throws.
                Dim Length As Integer = MinimumLength + CInt(BitConverter.ToUInt32(Bytes, 0) Mod CUInt(MaximumLength - MinimumLength + 1))
                Dim Result As New System.Text.StringBuilder
                For i As Integer = 1 To Length
                    rng.GetBytes(Bytes)
                    ' Each character draws four fresh random bytes, and their value modulo the set
                    ' size picks the index. For example, letters plus digits make 36 characters,
                    ' so the value Mod 36 is used.
                    Result.Append(Characters(CInt(BitConverter.ToUInt32(Bytes, 0) Mod CUInt(Characters.Length))))
                Next
                Return Result.ToString
            End Using
        End Function

    End Module

End Namespace
