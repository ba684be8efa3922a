Imports System.IO

' Writes the text file named first as Win32 resource 101 of type 0xEBB, where ASP.NET keeps a page's
' string resource, into the .res file named second: an empty entry, then the resource, DWORD aligned.
Module Program
    Sub Main(args As String())
        Dim Data As Byte() = File.ReadAllBytes(args(0))
        Using w As New BinaryWriter(File.Create(args(1)))
            For Each Entry As Byte() In New Byte()() {New Byte() {}, Data}
                Dim Empty As Boolean = Entry.Length = 0
                w.Write(Entry.Length)
                w.Write(32)
                w.Write(&HFFFFUS) : w.Write(If(Empty, 0US, &HEBBUS))
                w.Write(&HFFFFUS) : w.Write(If(Empty, 0US, 101US))
                w.Write(0) : w.Write(0S) : w.Write(0S) : w.Write(0) : w.Write(0)
                w.Write(Entry)
                w.Write(New Byte((4 - Entry.Length Mod 4) Mod 4 - 1) {})
            Next
        End Using
    End Sub
End Module
