''' <summary>StringResource TEXT RES: writes TEXT as the Win32 resource 101 of type 0xEBB in the .res file RES,
''' where ASP.NET's ReadStringResource finds a page's literal markup.</summary>
Module StringResource

    Sub Main(ByVal args As String())
        Dim text As Byte() = IO.File.ReadAllBytes(args(0))
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(args(1))))
        Using writer As New IO.BinaryWriter(IO.File.Create(args(1)))
            ' A .res file opens with an empty entry. Each entry is a 32-byte header (data size, header size,
            ' type and name as ordinals, data version, memory flags and language, version, characteristics),
            ' then its data, padded to four bytes.
            For Each field As Integer In {0, 32, &HFFFF, &HFFFF, 0, 0, 0, 0,
                                          text.Length, 32, &HEBBFFFF, &H65FFFF, 0, &H30, 0, 0}
                writer.Write(field)
            Next
            writer.Write(text)
            writer.Write(New Byte(3 - (text.Length + 3) Mod 4 - 1) {})
        End Using
    End Sub

End Module
