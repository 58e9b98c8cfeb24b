Imports System.IO
Imports System.Text

''' <summary>
''' Writes the Win32 string resource (type 101) that the compiled page reads with ReadStringResource,
''' as ASP.NET's compiler would have: the text of the page's RadCodeBlock in UTF-8, less its one code
''' expression. __RenderRadCodeBlock1 writes the two parts around that expression by offset and
''' length, and their byte lengths are printed here.
''' Usage: StringResource edit.aspx edit.aspx.res
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim Text As String = File.ReadAllText(args(0))
        Dim BlockStart As Integer = Text.IndexOf(">", Text.IndexOf("<telerik:RadCodeBlock ")) + 1
        Text = Text.Substring(BlockStart, Text.IndexOf("</telerik:RadCodeBlock>") - BlockStart)

        Dim Expression As Integer = Text.IndexOf("<%=")
        Dim Before() As Byte = Encoding.UTF8.GetBytes(Text.Substring(0, Expression))
        Dim After() As Byte = Encoding.UTF8.GetBytes(Text.Substring(Text.IndexOf("%>", Expression) + 2))
        Console.WriteLine("RadCodeBlock1 resource parts: offset 0 length {0}, offset {0} length {1}", Before.Length, After.Length)

        Using Writer As New BinaryWriter(File.Create(args(1)))
            ' A .res file opens with an empty entry. Each entry's header holds the data size, its own
            ' size, the type and the name as numbers (Mono looks the text up by the name 101), then
            ' data version, flags, language, version and characteristics.
            For Each Entry As Integer() In {New Integer() {0, 0, 0}, New Integer() {Before.Length + After.Length, 101, 101}}
                Writer.Write(Entry(0))
                Writer.Write(32)
                Writer.Write(&HFFFFUS) : Writer.Write(CUShort(Entry(1)))
                Writer.Write(&HFFFFUS) : Writer.Write(CUShort(Entry(2)))
                Writer.Write(0)
                Writer.Write(If(Entry(0) = 0, 0US, &H30US))
                Writer.Write(0US)
                Writer.Write(0)
                Writer.Write(0)
            Next
            Writer.Write(Before)
            Writer.Write(After)
            Writer.Write(New Byte(3 - (Before.Length + After.Length + 3) Mod 4 - 1) {})
        End Using
    End Sub

End Module
