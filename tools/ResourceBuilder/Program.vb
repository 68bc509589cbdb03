Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Builds the Win32 .res that holds a precompiled page's static markup: reads the pieces of a text file,
''' each behind a line "@@ offset size", pads each with spaces to its size at its offset (before its last line), and writes the
''' whole as resource 101 of type 101 (which Mono reads) and of type 0xEBB (which .NET Framework reads).
''' Usage: ResourceBuilder pieces.txt out.res
''' </summary>
Module Program
    Function Main(ByVal args As String()) As Integer
        Dim parts = Regex.Split(File.ReadAllText(args(0)).Replace(vbCrLf, vbLf), "\n@@ (\d+) (\d+)\n")
        Dim data As New List(Of Byte)
        For i = 1 To parts.Length - 1 Step 3
            Dim offset = CInt(parts(i)), size = CInt(parts(i + 1))
            Dim text = parts(i + 2).Replace(vbLf, vbCrLf)
            ' The padding goes before the piece's last line, so that what the page writes next follows that line directly.
            Dim cut = text.LastIndexOf(vbLf) + 1
            Dim head = Encoding.UTF8.GetBytes(text.Substring(0, cut)), tail = Encoding.UTF8.GetBytes(text.Substring(cut))
            If offset <> data.Count OrElse head.Length + tail.Length > size Then
                Console.Error.WriteLine("{0}: the piece at {1} must start at {2} and hold at most {3} bytes; it holds {4}", args(0), offset, data.Count, size, head.Length + tail.Length)
                Return 1
            End If
            data.AddRange(head)
            data.AddRange(Enumerable.Repeat(CByte(AscW(" "c)), size - head.Length - tail.Length))
            data.AddRange(tail)
        Next
        Using writer As New BinaryWriter(File.Create(args(1)))
            WriteEntry(writer, 0, 0, {})
            WriteEntry(writer, 101, 101, data.ToArray)
            WriteEntry(writer, &HEBB, 101, data.ToArray)
        End Using
        Return 0
    End Function

    ''' <summary>One entry of a .res file: its 32-byte header (type and name as ordinals), its data, padding to 4 bytes.</summary>
    Private Sub WriteEntry(ByVal writer As BinaryWriter, ByVal resourceType As Integer, ByVal name As Integer, ByVal bytes As Byte())
        writer.Write(bytes.Length)
        writer.Write(32)
        For Each ordinal In {resourceType, name}
            writer.Write(UShort.MaxValue)
            writer.Write(CUShort(ordinal))
        Next
        writer.Write(New Byte(15) {}) ' data version, memory flags, language, version, characteristics
        writer.Write(bytes)
        writer.Write(New Byte((4 - bytes.Length Mod 4) Mod 4 - 1) {})
    End Sub
End Module
