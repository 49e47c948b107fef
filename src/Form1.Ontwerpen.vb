Imports System.IO
Imports System.Security.Cryptography
Imports System.Net
Imports System.ComponentModel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim down As New System.Net.WebClient

    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Runs only while a definition is selected and this option is checked, so unchecking it leaves
    ''' every field as it is. It loads the chosen plug-in's .best file, fills the text boxes and
    ''' link from its fields, and shows an optional input row only when the definition text contains
    ''' that row's marker.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If ComboBox1.SelectedIndex >= 0 And RadioButton10.Checked Then
            RichTextBox3.Text = ""

            ' The file path is the startup folder, then Plug-Ins, then the selected name and
            ' ".best". The encrypted text is read into RichTextBox3, which serves as the buffer
            ' both for decryption and for the marker searches further down.
            Dim fs As New FileStream(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".best", FileMode.Open, FileAccess.Read, FileShare.None)
            RichTextBox3.LoadFile(fs, RichTextBoxStreamType.PlainText)
            fs.Close()
            fs.Dispose()
            ' Decryption must come before the Split and the Find calls, because both work on
            ' RichTextBox3.Text and expect the decrypted form.
            RichTextBox3.Text = DecryptString(RichTextBox3.Text)

            ' Fields are separated by '‡' and keep fixed positions: 1 is the caption, 2 the
            ' link-type flag, 3 the address, 5 to 9 the initial texts and 355 the CheckBox1 flag.
            Dim velden() As String = RichTextBox3.Text.Split("‡"c)
            ' Field 355 can be missing from a shorter file or can fail CBool; either way CheckBox1
            ' ends up unchecked instead of the handler failing.
            Try
                CheckBox1.Checked = CBool(velden(355))
            Catch ex As Exception
                CheckBox1.Checked = False
            End Try

            ' With no address in field 3, the caption is shown as the plain Label55. Otherwise it
            ' is shown as a clickable LinkLabel8 whose Tag holds the target.
            If velden(3) = "" Then
                LinkLabel8.Visible = False
                Label55.Visible = True
                Label55.Text = velden(1)
            Else
                LinkLabel8.Visible = True
                Label55.Visible = False
                LinkLabel8.Text = velden(1)
                If velden(2) = 1 Then
                    LinkLabel8.Tag = "mailto:" + velden(3)
                Else
                    LinkLabel8.Tag = "http://" + velden(3)
                End If
            End If

            TextBox1.Text = velden(5)
            TextBox2.Text = velden(6)

            ' Fields 7, 8 and 9 prefill TextBox14, TextBox13 and TextBox15 even when the checks
            ' below hide those boxes.
            TextBox14.Text = velden(7)
            TextBox13.Text = velden(8)
            TextBox15.Text = velden(9)

            ' The via row is shown when "$via" or "$VIA" is found. The van row uses "$van" or
            ' "$VAN", and the nr row only the lowercase "$nr".
            If RichTextBox3.Find("$via") > 0 Or RichTextBox3.Find("$VIA") > 0 Then
                Label56.Visible = True
                TextBox13.Visible = True
                Button36.Visible = True
            Else
                Label56.Visible = False
                TextBox13.Visible = False
                Button36.Visible = False
            End If
            If RichTextBox3.Find("$van") > 0 Or RichTextBox3.Find("$VAN") > 0 Then
                Label57.Visible = True
                TextBox14.Visible = True
                Button37.Visible = True
            Else
                Label57.Visible = False
                TextBox14.Visible = False
                Button37.Visible = False
            End If
            If RichTextBox3.Find("$nr") > 0 Then
                Label58.Visible = True
                TextBox15.Visible = True
                Button38.Visible = True
            Else
                Label58.Visible = False
                TextBox15.Visible = False
                Button38.Visible = False
            End If

            ' Visible rows are stacked in the order van, via, nr, 26 pixels apart starting at 165.
            ' Text boxes sit 3 pixels higher and clear buttons 5 pixels higher than their labels.
            ' With all three rows, Button27 moves to 240, below the third row at 217.
            If Label57.Visible = True And Label56.Visible = True And Label58.Visible = True Then
                Label57.Top = 165
                Label56.Top = 191
                Label58.Top = 217
                TextBox14.Top = 162
                TextBox13.Top = 188
                TextBox15.Top = 214
                Button37.Top = 160
                Button36.Top = 186
                Button38.Top = 212
                Button27.Top = 240

            Else
                ' With two rows, the rows take 165 and 191 and Button27 moves to 214.
                If Label57.Visible = True And Label56.Visible = True Then
                    Label57.Top = 165
                    Label56.Top = 191
                    TextBox14.Top = 162
                    TextBox13.Top = 188
                    Button37.Top = 160
                    Button36.Top = 186
                    Button27.Top = 214
                Else
                    If Label58.Visible = True And Label56.Visible = True Then
                        Label56.Top = 165
                        Label58.Top = 191
                        TextBox13.Top = 162
                        TextBox15.Top = 188
                        Button36.Top = 160
                        Button38.Top = 186
                        Button27.Top = 214
                    Else
                        If Label58.Visible = True And Label57.Visible = True Then
                            Label57.Top = 165
                            Label58.Top = 191
                            TextBox14.Top = 162
                            TextBox15.Top = 188
                            Button37.Top = 160
                            Button38.Top = 186
                            Button27.Top = 214
                        Else
                            ' With a single row the label sits at 165, its text box at 162 and
                            ' its clear button at 160, and Button27 goes to 188.
                            If Label57.Visible = True Then
                                Label57.Top = 165
                                TextBox14.Top = 162
                                Button37.Top = 160
                                Button27.Top = 188
                            Else
                                If Label56.Visible = True Then
                                    Label56.Top = 165
                                    TextBox13.Top = 162
                                    Button36.Top = 160
                                    Button27.Top = 188
                                Else
                                    If Label58.Visible = True Then
                                        Label58.Top = 165
                                        TextBox15.Top = 162
                                        Button38.Top = 160
                                        Button27.Top = 188
                                    Else
                                        ' With no optional rows, Button27 takes the first row's
                                        ' place at 162.
                                        Button27.Top = 162
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' The .exa picture is optional. When it is absent the image is set to Nothing, so a
            ' picture from a previously selected definition is not left on screen.
            PictureBox2.Visible = True
            If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
            If IO.File.Exists(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem.ToString & ".exa") Then
                plaatje = New Bitmap((Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem.ToString & ".exa").Replace("\"c, Path.DirectorySeparatorChar))
                PictureBox2.Image = plaatje
            Else
                PictureBox2.Image = Nothing
            End If

            ' The help button appears when either a .txt or a .pdf file with the definition's name
            ' exists in Plug-Ins; Button35_Click then opens it.
            If IO.File.Exists(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".txt") Or IO.File.Exists(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".pdf") Then
                Button35.Visible = True
            Else
                Button35.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each help file that exists is passed to Process.Start, which opens it with the shell's
    ''' associated program. If both exist, both are opened, the .txt first.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        If System.IO.File.Exists(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".txt") Then
            Dim info As New System.Diagnostics.ProcessStartInfo()
            info.FileName = Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".txt"
            System.Diagnostics.Process.Start(info)
        End If
        If System.IO.File.Exists(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".pdf") Then
            Dim info As New System.Diagnostics.ProcessStartInfo()
            info.FileName = Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".pdf"
            System.Diagnostics.Process.Start(info)
        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Dim info As New System.Diagnostics.ProcessStartInfo()
        info.FileName = CStr(LinkLabel8.Tag)
        System.Diagnostics.Process.Start(info)
    End Sub

    ''' <summary>
    ''' Buttons 36, 37 and 38 each clear the text box in the same row: via, van and nr respectively.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        TextBox13.Text = ""
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        TextBox14.Text = ""
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        TextBox15.Text = ""
    End Sub

    ''' <summary>
    ''' Editing TextBox16, 17 or 18 enables Button28 only while an entry of CheckedListBox1 is
    ''' selected. None of these handlers disables it again.
    ''' </summary>
    Private Sub TextBox16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox16.TextChanged
        If CheckedListBox1.SelectedIndex > -1 Then
            Button28.Enabled = True
        End If
    End Sub

    Private Sub TextBox17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox17.TextChanged
        If CheckedListBox1.SelectedIndex > -1 Then
            Button28.Enabled = True
        End If

    End Sub

    Private Sub TextBox18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox18.TextChanged
        If CheckedListBox1.SelectedIndex > -1 Then
            Button28.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Attached to down in Button40_Click, this handler reports progress in Form4. The label shows
    ''' counter plus one, ListBox7's item count as the total, and the name of the selected ListView1
    ''' item, so a selection must still exist while the download runs.
    ''' </summary>
    Private Sub OnDesignDownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim fileSize As Long = e.TotalBytesToReceive
        Dim bytesReceived As Long = e.BytesReceived
        Dim percentage As Integer = e.ProgressPercentage
        Form4.ProgressBar1.Value = percentage
        Form4.Label1.Text = Taal.download(0) & (counter + 1) & Taal.download(1) & ListBox7.Items.Count & ": " & ListView1.SelectedItems.Item(0).Text
        ' Byte counts are divided by 1024 and rounded for display. For example, 153600 received
        ' bytes of 307200 shows as 150 of 300 kB.
        Form4.Label2.Text = Math.Round(bytesReceived / 1024) & Taal.download(2) & Math.Round(fileSize / 1024) & " kB"
    End Sub


    Private Sub OnDesignDownloadCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)


    End Sub

    ''' <summary>
    ''' Starts an asynchronous download of the selected ListView1 item's .best file. Nothing happens
    ''' when no item is selected.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click

        If ListView1.SelectedItems.Count > 0 Then

            down.Credentials = New NetworkCredential("USERNAME_PLACEHOLDER", "PASSWORD_PLACEHOLDER")
            ' Both handlers are attached to the shared WebClient in down before the request
            ' starts, so the first progress event already reaches OnDesignDownloadProgressChanged;
            ' those of an earlier click are removed first, so each event arrives once.
            RemoveHandler down.DownloadProgressChanged, AddressOf OnDesignDownloadProgressChanged
            RemoveHandler down.DownloadFileCompleted, AddressOf OnDesignDownloadCompleted
            AddHandler down.DownloadProgressChanged, AddressOf OnDesignDownloadProgressChanged
            AddHandler down.DownloadFileCompleted, AddressOf OnDesignDownloadCompleted

            ' Form4 is shown and counter reset before the request, so the progress handler finds
            ' the window open and displays file number 1.
            Form4.Show()
            counter = 0
            ' The remote name and the local name are both the item text plus ".best", and the
            ' local file goes into the folder held in locatie. DownloadFileAsync returns at once,
            ' and all progress arrives through the events.
            Dim url As Uri = New Uri("http://downloads.example/" & ListView1.SelectedItems.Item(0).Text & ".best", UriKind.Absolute)

            down.DownloadFileAsync(url, locatie & "\" & ListView1.SelectedItems.Item(0).Text & ".best")
        End If


    End Sub

    ''' <summary>
    ''' Starts a new design: the editor Form5 with the preview Form6, beginning with Form5's own
    ''' choice of the base bitmap.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        MessageBox.Show(Taal.nieuw)
        If Form7.CheckBox3.Checked = False Then
            Me.Enabled = False
        End If
        Form6.Show()
        Form5.Show()
        Form5.Location = New Point(100, 100)
        Form5.Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' Submits a design for approval: a mail to the webmaster of the site, as LinkLabel7 writes.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Process.Start("mailto:webmaster@forms.example")
    End Sub

    ''' <summary>
    ''' Loads a saved sign layout. The steps are: pick a file, check its extension, decrypt it,
    ''' check the version header, load the companion .exa and .afb images, then fill Form5 with the
    ''' settings and Form6 with 15 labels.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click

        Dim velden() As String
        Dim fs2 As FileStream
        Dim bestnaam As String

        Try
            OpenFileDialog2.InitialDirectory = Application.StartupPath & "\Plug-Ins\"
            If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Only names ending in exactly ".best" are read; any other choice shows
                ' Taal.openen.
                If Microsoft.VisualBasic.Right(OpenFileDialog2.FileName, 5) = ".best" Then

                    ' Form5.TextBox1 and the RichTextBox3 buffer are cleared first, so they carry
                    ' nothing from an earlier load if this one fails.
                    Form5.TextBox1.Text = ""
                    RichTextBox3.Text = ""

                    fs2 = New FileStream(OpenFileDialog2.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
                    RichTextBox3.LoadFile(fs2, RichTextBoxStreamType.PlainText)
                    fs2.Close()
                    fs2.Dispose()

                    RichTextBox3.Text = DecryptString(RichTextBox3.Text)

                    velden = RichTextBox3.Text.Split("‡"c)
                    ' The first field must be "Savedversion3"; any other header shows
                    ' Taal.ongeldigeversie and nothing is loaded.
                    If velden(0) = "Savedversion3" Then
                        Dim bestnaamzonderext() As String
                        bestnaam = OpenFileDialog2.FileName
                        ' The base name is the text after the last path separator, cut at the
                        ' first dot. For example, "C:\x\Lijn.best" gives "Lijn", and "a.b.best"
                        ' gives "a".
                        bestnaam = Path.GetFileName(bestnaam)
                        bestnaamzonderext = bestnaam.Split("."c)

                        ' The .exa picture is optional. When present, Form5 gets the image and its
                        ' path, and Form5.gew is set to "0".
                        If IO.File.Exists(Application.StartupPath & "\Plug-Ins\" & bestnaamzonderext(0) & ".exa") Then
                            plaatje = New Bitmap((Application.StartupPath & "\Plug-Ins\" & bestnaamzonderext(0) & ".exa").Replace("\"c, Path.DirectorySeparatorChar))
                            Form5.PictureBox1.Image = plaatje
                            Form5.TextBox12.Text = Application.StartupPath & "\Plug-Ins\" & bestnaamzonderext(0) & ".exa"
                            Form5.gew = "0"
                        End If

                        Form5.TextBox4.Text = bestnaamzonderext(0)

                        Try


                            ' The .afb background must exist and be readable. Any error from here
                            ' on, including a missing field in velden, reaches the inner Catch,
                            ' which closes Form5 and Form6 and shows Taal.lezen.
                            Dim fs As New FileStream(Application.StartupPath & "\Plug-Ins\" & bestnaamzonderext(0) & ".afb", FileMode.Open, FileAccess.Read)
                            Dim img As Image = Image.FromStream(fs)
                            Dim achtergrond As Bitmap
                            ' The image is copied into a new Bitmap before the stream is disposed,
                            ' because an Image from FromStream needs its stream to stay open while
                            ' it is used.
                            achtergrond = New Bitmap(img)
                            Dim grootte As Size = achtergrond.Size
                            fs.Dispose()
                            img.Dispose()
                            ' Only square backgrounds 64, 128, 256, 512 or 1024 pixels wide are
                            ' accepted. A 256x256 image passes, while 256x128 shows Taal.nietjuist
                            ' and returns.
                            If grootte.Height = grootte.Width And (grootte.Width = 64 Or grootte.Width = 128 Or grootte.Width = 256 Or grootte.Width = 512 Or grootte.Width = 1024) Then

                                ' The main form stays disabled while the layout is edited, unless
                                ' Form7.CheckBox3 is checked.
                                If Form7.CheckBox3.Checked = False Then
                                    Me.Enabled = False
                                End If

                                Form6.Show()
                                Form5.Show()
                                ' The editor's first tick gives a new design its defaults; an opened
                                ' design keeps the sizes and borders it was saved with.
                                Form5.Timer1.Stop()

                                Form5.Location = New Point(100, 100)
                                Threading.Thread.Sleep(100)
                                ' Form6 is sized to the image plus 6 pixels in width and 28 in
                                ' height. For example, a 256 image gives a 262x284 form.
                                Form6.Width = (grootte.Width + 6)
                                Form6.Height = (grootte.Height + 28)
                                Form6.BackgroundImage = achtergrond
                                ' NumericUpDown1 and 2 may range up to the image size.
                                ' NumericUpDown3 and 4 are limited to the space left after the
                                ' current left (NumericUpDown2) and top (NumericUpDown1); for
                                ' example, width 256 with NumericUpDown2 at 40 allows 216.
                                Form5.NumericUpDown1.Maximum = grootte.Width
                                Form5.NumericUpDown2.Maximum = grootte.Height
                                Form5.NumericUpDown3.Maximum = grootte.Width - Form5.NumericUpDown2.Value
                                Form5.NumericUpDown4.Maximum = grootte.Height - Form5.NumericUpDown1.Value
                                Form5.TextBox5.Text = velden(1)
                                ' Field 2 is used as an index into ComboBox2, so it must name an
                                ' existing entry.
                                Form5.ComboBox2.SelectedIndex = velden(2)
                                Form5.TextBox11.Text = velden(3)
                                Form5.TextBox6.Text = velden(4)
                                Form5.TextBox3.Text = velden(5)
                                Form5.TextBox7.Text = velden(6)
                                Form5.TextBox9.Text = velden(7)
                                Form5.TextBox8.Text = velden(8)
                                Form5.TextBox10.Text = velden(9)

                                Dim resolutionx As Integer = Screen.PrimaryScreen.Bounds.Width
                                Dim resolutiony As Integer = Screen.PrimaryScreen.Bounds.Height
                                Dim buitenbreedte As Integer = resolutionx - Form6.Width
                                Dim buitenhoogte As Integer = resolutiony - Form6.Height
                                ' Form6 is centred on the primary screen by halving the spare
                                ' width and height. For example, 1920 minus 262 is 1658, which
                                ' puts the form's left edge at 829.
                                Form6.Location = New Point(buitenbreedte / 2, buitenhoogte / 2)

                                Try
                                    Form5.CheckBox4.Checked = CBool(velden(355))
                                Catch ex As Exception
                                    Form5.CheckBox4.Checked = False
                                End Try

                                ' Each of the 15 labels takes 23 consecutive fields starting at
                                ' field 10, in this order: visible, text, left, top, width,
                                ' height, font, size, bold, italic, underline, strikeout, vanaf,
                                ' verander, fore R G B, background marker, background R G B,
                                ' alignment, rand. Label 2 starts at field 56, and label 14 ends
                                ' at field 354, just before the flag at 355.
                                For i As Integer = 0 To 14

                                    Form6.LBL(i).Visible = CBool(velden(10 + i * 23))
                                    ' A '†' in a stored text becomes a line break. The text is
                                    ' kept in Form6.texten rather than written to the label here.
                                    Form6.texten(i) = velden(11 + i * 23).Replace("†", vbCrLf)
                                    Form6.LBL(i).Left = CInt(velden(12 + i * 23))
                                    Form6.LBL(i).Top = CInt(velden(13 + i * 23))
                                    Form6.LBL(i).Width = CInt(velden(14 + i * 23))
                                    Form6.LBL(i).Height = CInt(velden(15 + i * 23))

                                    Dim lettertype As String = velden(16 + i * 23)
                                    Dim lettergrootte As Integer = CInt(velden(17 + i * 23))
                                    Form6.lettergrootte(i) = lettergrootte

                                    ' "LCD" and "LCD Helder" both load the two font files through
                                    ' GetFont. They take the first and the second family of the
                                    ' collection respectively, and record helder as "0" or "1";
                                    ' any other font records "2".
                                    If lettertype = "LCD" Then
                                        Dim fonts(1) As String
                                        fonts(0) = "24 LED.ttf"
                                        fonts(1) = "24 LED Bright.ttf"
                                        Dim pfc As System.Drawing.Text.PrivateFontCollection = GetFont(fonts)
                                        Dim myFont As New Font(pfc.Families(0), lettergrootte, System.Drawing.FontStyle.Regular)
                                        Form6.LBL(i).Font = myFont
                                        Form6.helder(i) = "0"
                                    ElseIf lettertype = "LCD Helder" Then
                                        Dim fonts(1) As String
                                        fonts(0) = "24 LED.ttf"
                                        fonts(1) = "24 LED Bright.ttf"
                                        Dim pfc As System.Drawing.Text.PrivateFontCollection = GetFont(fonts)
                                        Dim myFont As New Font(pfc.Families(1), lettergrootte, System.Drawing.FontStyle.Regular)
                                        Form6.LBL(i).Font = myFont
                                        Form6.helder(i) = "1"
                                    Else

                                        Dim stijl As System.Drawing.FontStyle = FontStyle.Regular

                                        ' Style flags are stored as "True" or "False", and each one
                                        ' adds its FontStyle bit. Because the bits are distinct,
                                        ' Bold (1) plus Italic (2) gives 3, the same as combining
                                        ' them with Or.
                                        If CBool(velden(18 + i * 23)) Then
                                            stijl = stijl + FontStyle.Bold
                                        End If
                                        If CBool(velden(19 + i * 23)) Then
                                            stijl = stijl + FontStyle.Italic
                                        End If
                                        If CBool(velden(20 + i * 23)) Then
                                            stijl = stijl + FontStyle.Underline
                                        End If
                                        If CBool(velden(21 + i * 23)) Then
                                            stijl = stijl + FontStyle.Strikeout
                                        End If

                                        ' If the named font cannot be created, a message naming it
                                        ' is shown and Verdana is used instead, with the same size
                                        ' and style.
                                        Try
                                            Dim newfont As New System.Drawing.Font(lettertype, lettergrootte, stijl)
                                            Form6.LBL(i).Font = newfont
                                        Catch ex As Exception
                                            MessageBox.Show(Taal.letterverd(0) & lettertype & Taal.letterverd(1))
                                            Dim newfont As New System.Drawing.Font("Verdana", lettergrootte, stijl)
                                            Form6.LBL(i).Font = newfont
                                        End Try
                                        Form6.helder(i) = "2"
                                    End If

                                    ' Empty vanaf or verander fields are written back as 0 before
                                    ' Convert.ToInt32, so older or blank entries still load.
                                    If velden(22 + i * 23) = "" Then
                                        velden(22 + i * 23) = 0
                                    End If
                                    Form6.vanaf(i) = Convert.ToInt32(velden(22 + i * 23))


                                    If velden(23 + i * 23) = "" Then
                                        velden(23 + i * 23) = 0
                                    End If
                                    Form6.verander(i) = Convert.ToInt32(velden(23 + i * 23))

                                    ' The colour fields are strings converted to integers. A value
                                    ' outside 0 to 255 makes FromArgb throw, which ends the load
                                    ' through the inner Catch.
                                    Form6.LBL(i).ForeColor = System.Drawing.Color.FromArgb(velden(24 + i * 23), velden(25 + i * 23), velden(26 + i * 23))

                                    ' The three background colour fields are read only when the
                                    ' marker is not "Trans". They still take their places in the
                                    ' record, so the 23-field stride stays fixed.
                                    If velden(27 + i * 23) = "Trans" Then
                                        Form6.LBL(i).BackColor = System.Drawing.Color.Transparent
                                    Else
                                        Form6.LBL(i).BackColor = System.Drawing.Color.FromArgb(velden(28 + i * 23), velden(29 + i * 23), velden(30 + i * 23))
                                    End If

                                    ' Alignment is stored as the integer value of a
                                    ' ContentAlignment member.
                                    Form6.LBL(i).TextAlign = CInt(velden(31 + i * 23))

                                    Form6.rand(i) = velden(32 + i * 23)

                                    Threading.Thread.Sleep(10)
                                Next i
                                ' Counts the labels switched on above. That count becomes
                                ' NumericUpDown6's value and NumericUpDown7's maximum; for
                                ' example, 4 visible labels give 4 for both.
                                Dim n As Short = 0
                                For i As Integer = 0 To 14
                                    If Form6.LBL(i).Visible = True Then
                                        n = n + 1
                                    End If
                                Next
                                Form5.NumericUpDown6.Value = n
                                Form5.NumericUpDown7.Maximum = n
                                Form5.TextBox1.Text = Application.StartupPath & "\Plug-Ins\" & bestnaamzonderext(0) & ".afb"
                                ' These calls run only after every label, font, colour and size is
                                ' already in Form6. The first label is then selected, and
                                ' opgeslagen is set to "1" at the end.
                                Form5.opmaak()
                                Form5.NumericUpDown7.Value = 1
                                Form5.SetData()
                                Form5.opgeslagen = "1"
                            Else
                                MessageBox.Show(Taal.nietjuist)
                                Exit Sub
                            End If


                        Catch ex As Exception
                            Form5.Close()
                            Form6.Close()
                            MessageBox.Show(Taal.lezen)
                        End Try

                    Else
                        MessageBox.Show(Taal.ongeldigeversie)
                    End If
                Else
                    MessageBox.Show(Taal.openen)
                End If
            End If

        Catch ex As Exception
            ' Errors outside the inner Try, such as reading or decrypting the chosen file or a
            ' missing header field, end up here and show Taal.incompleet.
            MessageBox.Show(Taal.incompleet)
        End Try
    End Sub
End Class
