Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

' Writes a page's string resource as a Win32 .res file: name 101, type 0xEBB, the markup pieces in
' UTF-8, each after a line "<%-- offset/size --%>" and padded with leading spaces to its size.
Module Program
    Function Main(args As String()) As Integer
        ' Split keeps both captured numbers, so after the text before the first marker the parts
        ' come as offset, size and piece, and the newlines around a marker belong to no piece.
        Dim parts = Regex.Split(File.ReadAllText(args(0)), "\r?\n?<%-- (\d+)/(\d+) --%>\r?\n")
        Dim data As New MemoryStream
        For i = 1 To parts.Length - 1 Step 3
            Dim piece = Encoding.UTF8.GetBytes(parts(i + 2))
            Dim size = Integer.Parse(parts(i + 1))
            ' Each offset must equal the bytes written so far: a three-byte piece under 0/5 leaves
            ' the data at 5 bytes, so the next marker must start at 5.
            If Integer.Parse(parts(i)) <> data.Length OrElse piece.Length > size Then
                Console.Error.WriteLine($"{args(0)}: piece {parts(i)}/{size} does not follow the one before or is {piece.Length} bytes")
                Return 1
            End If
            ' Leading spaces make each piece fill exactly its size, which keeps the next offset in
            ' line.
            data.Write(Encoding.ASCII.GetBytes(New String(" "c, size - piece.Length)))
            data.Write(piece)
        Next
        Using writer As New BinaryWriter(File.Create(args(1)))
            ' An all-zero entry opens the file, as the 32-bit .res format expects before its first
            ' resource.
            WriteHeader(writer, 0, 0, 0, 0)
            WriteHeader(writer, CInt(data.Length), &HEBB, 101, &H30)
            writer.Write(data.ToArray())
            ' Pads the data to four bytes: 10 bytes get 2 zero bytes, and 12 get none.
            writer.Write(New Byte((4 - data.Length Mod 4) Mod 4 - 1) {})
        End Using
        Return 0
    End Function

    Sub WriteHeader(writer As BinaryWriter, dataSize As Integer, type As Short, name As Short, memoryFlags As Short)
        writer.Write(dataSize)
        ' The header is 32 bytes: two sizes, two 0xFFFF-and-id ordinals, then the version, flags,
        ' language, version and characteristics fields.
        writer.Write(32)
        For Each id In {type, name}
            writer.Write(&HFFFFS)
            writer.Write(id)
        Next
        writer.Write(0)
        writer.Write(memoryFlags)
        writer.Write(0S)
        writer.Write(0)
        writer.Write(0)
    End Sub
End Module
