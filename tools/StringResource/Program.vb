Imports System.IO

' Writes a .res file holding the page's string resource as the ASP.NET page expects it:
' an empty entry first, then one entry of type 0x0EBB, name 101, with the text's bytes.
Module Program
    Sub Main(args As String())
        Dim data As Byte() = File.ReadAllBytes(args(0))
        Using w As New BinaryWriter(File.Create(args(1)))
            WriteHeader(w, 0, 0, 0, 0)
            WriteHeader(w, data.Length, &HEBB, 101, &H30)
            w.Write(data)
            w.Write(New Byte((4 - data.Length Mod 4) Mod 4 - 1) {})
        End Using
    End Sub

    Private Sub WriteHeader(w As BinaryWriter, dataSize As Integer, type As Integer, name As Integer, memoryFlags As Integer)
        w.Write(dataSize)
        w.Write(32)
        w.Write(CUShort(&HFFFF)) : w.Write(CUShort(type))
        w.Write(CUShort(&HFFFF)) : w.Write(CUShort(name))
        w.Write(0)
        w.Write(CUShort(memoryFlags)) : w.Write(CUShort(0))
        w.Write(0)
        w.Write(0)
    End Sub
End Module
