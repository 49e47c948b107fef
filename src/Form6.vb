''' <summary>
''' Labels 0 to 7 fill the left column and labels 8 to 14 fill the right one, each 241 by 50 pixels
''' and stepped 60 pixels apart; label 9, for example, sits at left 261 and top 70.
''' </summary>
Class Form6
    Public voorkant As String
    Public vanaf(14) As String
    Public verander(14) As String
    Public lettergrootte(14) As Integer
    Public Shared LBL(14) As Label
    Public texten(14) As String
    Public helder(14) As String
    Public rand(14) As String
    ''' <summary>
    ''' On Windows this keeps only the first two characters of the startup path, so the temporary
    ''' files go in the root of the program's drive; elsewhere they go in the temp folder.
    ''' </summary>
    Private Shared templocation As String = If(IO.Path.DirectorySeparatorChar = "\"c, Application.StartupPath.Substring(0, 2), IO.Path.GetTempPath().TrimEnd("/"c))
    Public bestandsnaam As String
    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        voorkant = Taal.voorkant
        For i = 0 To 14
            LBL(i) = New Label()
            LBL(i).Font = Form5.FontDialog1.Font
            LBL(i).ForeColor = Form5.FontDialog1.Color
            LBL(i).BackColor = Color.Transparent
            LBL(i).AutoSize = False
            LBL(i).TextAlign = ContentAlignment.MiddleCenter
            LBL(i).BorderStyle = BorderStyle.FixedSingle
            LBL(i).Width = 241
            LBL(i).Height = 50
            If i > 7 Then
                LBL(i).Top = (60 * (i - 8)) + 10
                LBL(i).Left = 261
            Else
                LBL(i).Top = (60 * i) + 10
                LBL(i).Left = 10
            End If
            ' VB turns the string from i.ToString back into a number before adding 1, so the
            ' labels are numbered from 1: label 0 shows voorkant followed by 1.
            LBL(i).Text = voorkant & (i.ToString + 1)
            Controls.Add(LBL(i))
        Next i
        ' Only label 0 stays visible; the other labels are created and positioned but hidden.
        For i = 1 To 14
            LBL(i).Visible = False
        Next i
        For i = 0 To 14
            texten(i) = LBL(i).Text
        Next i
    End Sub
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, _
                                                          ByVal nXDest As Integer, _
                                                          ByVal nYDest As Integer, _
                                                          ByVal nWidth As Integer, _
                                                          ByVal nHeight As Integer, _
                                                          ByVal hdcSrc As IntPtr, _
                                                          ByVal nXSrc As Integer, _
                                                          ByVal nYSrc As Integer, _
                                                          ByVal dwRop As Integer) As Boolean
    Const SRCCOPY As Integer = &HCC0020
    ''' <summary>
    ''' BitBlt copies the pixels that are on screen in the client area, so the form must be shown
    ''' and not covered when this runs.
    ''' </summary>
    Friend Shared Function GetFormImage(ByVal venster As Form) As Bitmap

        Dim fGraphics As Graphics = venster.CreateGraphics()

        Dim fBmp As New Bitmap(venster.ClientSize.Width, venster.ClientSize.Height, fGraphics)
        Dim fMemoryGraphics As Graphics = Graphics.FromImage(fBmp)

        Dim dc1 As IntPtr = fMemoryGraphics.GetHdc
        Dim dc2 As IntPtr = fGraphics.GetHdc

        BitBlt(dc1, 0, 0, venster.ClientSize.Width, venster.ClientSize.Height, dc2, 0, 0, SRCCOPY)

        fGraphics.ReleaseHdc(dc2)
        fMemoryGraphics.ReleaseHdc(dc1)
        fGraphics.Dispose()
        fMemoryGraphics.Dispose()
        Return fBmp
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Delay the screenshot
        Timer1.Stop()
        Timer1.Interval = 1000
        ' The timer is stopped first, so each start captures the window once.
        Dim gemaakt As Boolean = MaakAce(Me, bestandsnaam)
        ' Only the borders of labels 0 to 3 are set back here.
        For i As Integer = 0 To 3
            Form6.LBL(i).BorderStyle = BorderStyle.FixedSingle
        Next
        ' Control returns to the main window, which shows the completion text, when the .ace
        ' was made, before this form closes.
        Form1.Enabled = True
        Form1.BringToFront()
        If gemaakt Then Form1.Label6.Text = Taal.aangemaakt
        Me.Close()
    End Sub

    ''' <summary>
    ''' Captures the window, has AceIt convert the capture and moves the .ace to bestandsnaam in the
    ''' MSTS folder. Form2 makes the GTW sign through this too. True when the .ace was moved there.
    ''' </summary>
    Friend Shared Function MaakAce(ByVal venster As Form, ByVal bestandsnaam As String) As Boolean
        Dim img As Bitmap = GetFormImage(venster)
        img.Save((templocation + "\bestemming.bmp").Replace("\"c, IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Png)
        venster.Visible = False

        ' This takes the last path segment as the converter's output name, so "\x\front.ace" gives
        ' "front.ace".
        Dim arr() As String = bestandsnaam.Split("\"c)
        Dim file As String = arr(arr.GetUpperBound(0))
        Dim mstsmap As String = Form1.TextBox4.Text
        Dim pogingen As Integer = 0
        Dim gemaakt As Boolean = False
        Dim p1 As New ProcessStartInfo()
        p1.FileName = Form1.TextBox3.Text + "\aceit.exe"
        ' The input and output paths are each wrapped in quotes so that paths with spaces survive.
        p1.Arguments = """" + templocation + "\bestemming.bmp"" """ + templocation + "\" + file + """ /quiet "
        Try
            Process.Start(p1)
        Catch ex As Exception
            ' Without AceIt there is nothing to wait for.
            MessageBox.Show(Taal.aceitniet)
            pogingen = 20
        End Try
        Threading.Thread.Sleep(250)
        ' The loop checks for the output every 250 ms up to 20 times, about five seconds after the
        ' first wait. If the file never appears, the loop ends without a message and without the
        ' .ace.
        Do While pogingen < 20
            If IO.File.Exists(templocation + "\" + file) Then
                Try
                    ' Any existing target is deleted first so the move does not fail on it. The
                    ' error is ignored when there is nothing to delete.
                    My.Computer.FileSystem.DeleteFile(mstsmap + bestandsnaam)
                Catch
                End Try
                Try
                    ' The target path joins the two strings without adding a separator.
                    My.Computer.FileSystem.MoveFile(templocation + "\" + file, mstsmap + bestandsnaam)
                    pogingen = 20
                    gemaakt = True
                    Form1.Timer1.Stop()
                    Form1.Timer1.Start()
                Catch ex As Exception
                    ' If the move fails, a message is shown and the loop ends.
                    MessageBox.Show(Taal.mstsniet)
                    pogingen = 20
                End Try
            Else
                Threading.Thread.Sleep(250)
                pogingen = pogingen + 1
            End If
        Loop
        'Delete the temp file.
        My.Computer.FileSystem.DeleteFile(templocation + "\bestemming.bmp")
        Return gemaakt
    End Function
End Class
