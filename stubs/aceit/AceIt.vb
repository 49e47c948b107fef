''' <summary>
''' Stand-in for AceIt (not the real converter), for running the program where AceIt cannot be had.
''' aceit.exe "input bitmap" "output .ace" /quiet writes the input image as an uncompressed texture:
''' the signature "SIMISA@@@@@@@@@@", the width and the height as 32-bit integers, then every pixel
''' row by row as the bytes blue, green, red, alpha.
''' </summary>
Module AceIt

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: aceit.exe ""input"" ""output.ace"" /quiet")
            Return 1
        End If
        Dim invoer As String = args(0).Replace("\"c, Path.DirectorySeparatorChar)
        Dim uitvoer As String = args(1).Replace("\"c, Path.DirectorySeparatorChar)
        Using afbeelding As New Bitmap(invoer)
            Dim buffer As New MemoryStream()
            Using schrijver As New BinaryWriter(buffer)
                schrijver.Write(Text.Encoding.ASCII.GetBytes("SIMISA@@@@@@@@@@"))
                schrijver.Write(afbeelding.Width)
                schrijver.Write(afbeelding.Height)
                For y As Integer = 0 To afbeelding.Height - 1
                    For x As Integer = 0 To afbeelding.Width - 1
                        Dim kleur As Color = afbeelding.GetPixel(x, y)
                        schrijver.Write(New Byte() {kleur.B, kleur.G, kleur.R, kleur.A})
                    Next
                Next
                ' The .ace appears whole: it is written beside its place and then renamed.
                File.WriteAllBytes(uitvoer & ".tmp", buffer.ToArray())
                File.Delete(uitvoer)
                File.Move(uitvoer & ".tmp", uitvoer)
            End Using
        End Using
        Return 0
    End Function
End Module
