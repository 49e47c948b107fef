' Builds a preview of a display in one of two ways, chosen by RadioButton10 when Genereer runs.
' With RadioButton10 unchecked, the texts of TextBox1 and TextBox2 go onto Form2's labels, using
' fonts from EmbedFonts. With it checked, a plug-in layout is read from a ".best" file, passed
' through DecryptString and split into fields; those fields, plus a square ".afb" background
' image, configure fifteen labels on Form6. The two download handlers share the WebClient `wc` and
' `counter` to fetch every file listed in ListBox7 one after another; after the last one they
' write and run update.bat, then end the application.
Imports System.Threading
Imports System.ComponentModel
Imports System.Net
Imports System.Drawing.Text
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero-based index into ListBox7 of the file being downloaded. The completion handler
    ''' increments it before deciding whether to start the next download, and the progress handler
    ''' reads it.
    ''' </summary>
    Dim counter As Integer
    ''' <summary>
    ''' Genereer reads Families(0) and Families(1) from this collection, so it must hold at least
    ''' two families before Genereer runs.
    ''' </summary>
    Dim EmbedFonts As Drawing.Text.PrivateFontCollection
    ''' <summary>
    ''' One WebClient is reused for every download. The next file is only requested from the
    ''' completion handler, so at most one download runs at a time.
    ''' </summary>
    Dim wc As New WebClient
    ''' <summary>
    ''' Both the download targets and update.bat are written to the application's startup folder.
    ''' </summary>
    Dim locatie As String = Application.StartupPath

    ''' <summary>
    ''' TextBox3 names the folder that must contain aceit.exe. TextBox1 and TextBox2 fill Form2's
    ''' labels and the $voorkant/$zijkant placeholders, and TextBox14, TextBox13 and TextBox15 fill
    ''' $van, $via and $nr.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Disables this form while the preview shows, unless Form7.CheckBox3 is checked. Form2 sizes
    ''' Label1's font by text length: 13 or more characters use 27.75, so a 12-character text still
    ''' gets 38.25.
    ''' </summary>
    Private Function Genereer()
        If Not RadioButton10.Checked Then
            If Not Form7.CheckBox3.Checked Then Me.Enabled = False
            ' Form2 is only filled in when aceit.exe exists in the folder typed in TextBox3.
            ' Otherwise a message is shown and this form is enabled again.
            If (File.Exists(TextBox3.Text & "\aceit.exe")) Then
                Form2.Visible = False
                Form2.Label1.BackColor = Drawing.Color.Transparent
                Form2.Label2.BackColor = Drawing.Color.Transparent
                Form2.Label3.BackColor = Drawing.Color.Transparent
                If CheckBox1.Checked Then
                    Form2.Label1.Text = StrConv(TextBox1.Text, VbStrConv.Uppercase)
                Else
                    Form2.Label1.Text = TextBox1.Text
                End If
                Form2.Label2.Text = TextBox2.Text
                Form2.Show()

                If Len(TextBox1.Text) > 12 Then
                    Dim voorkantlettertype As New Drawing.Font(EmbedFonts.Families(1), 27.75, FontStyle.Regular)
                    Form2.Label1.Font = voorkantlettertype
                Else
                    Dim voorkantlettertype As New Drawing.Font(EmbedFonts.Families(1), 38.25, FontStyle.Regular)
                    Form2.Label1.Font = voorkantlettertype
                End If
                Dim zijkantlettertype As New Drawing.Font(EmbedFonts.Families(0), 24.75, FontStyle.Regular)
                Form2.Label2.Font = zijkantlettertype
                Form2.Timer1.Start()
            Else
                MessageBox.Show(Taal.aceitniet)
                Me.Enabled = True
            End If
        Else
            Try
                ' SelectedItem is joined to the path as-is. Every exception raised while reading
                ' or decrypting the .best file ends in the outer Catch with Taal.incompleet.
                If (File.Exists(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".best")) Then

                    ' FileShare.None opens the file exclusively, so if another process holds it
                    ' open the open throws and the outer Catch reports it.
                    Dim MyStream1 As New FileStream(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".best", FileMode.Open, FileAccess.Read, FileShare.None)
                    RichTextBox3.LoadFile(MyStream1, RichTextBoxStreamType.PlainText)
                    MyStream1.Close()
                    MyStream1.Dispose()
                    RichTextBox3.Text = DecryptString(RichTextBox3.Text)
                    ' Fields are separated by "‡". Field 0 is a version tag and field 4 is a file
                    ' name. From field 10 on, each label has a record of 23 fields, so label i
                    ' occupies 10+23i through 32+23i. Label 14 ends at field 332+22=354, which
                    ' means at least 355 fields are needed.
                    Dim velden As String() = RichTextBox3.Text.Split(New Char() {"‡"c})
                    ' Only the tag "Savedversion3" is accepted; any other tag shows
                    ' Taal.ongeldigeversie.
                    If velden(0) = "Savedversion3" Then
                        Try

                            Dim MyStream As New FileStream(Application.StartupPath & "\Plug-Ins\" & ComboBox1.SelectedItem & ".afb", FileMode.Open, FileAccess.Read)
                            Dim pic As Image = Image.FromStream(MyStream)
                            ' The image is copied into a new Bitmap so that the stream and the
                            ' original Image can be disposed while the copy stays usable as a
                            ' background.
                            Dim achtergrond As Bitmap = New Bitmap(pic)
                            Dim Grootte As Size = achtergrond.Size
                            MyStream.Dispose()
                            pic.Dispose()


                            ' The background must be square and 64, 128, 256, 512 or 1024 pixels
                            ' wide. For example, 256x256 passes, but 256x128 or 300x300 shows
                            ' Taal.nietjuist.
                            If Grootte.Height = Grootte.Width And (Grootte.Width = 64 Or Grootte.Width = 128 Or Grootte.Width = 256 Or Grootte.Width = 512 Or Grootte.Width = 1024) Then

                                If Not Form7.CheckBox3.Checked Then Me.Enabled = False

                                Form6.Show()
                                Form5.Location = New Point(100, 100)
                                Form6.Location = New Point(0, 0)
                                ' The window is made 6 pixels wider and 28 pixels taller than the
                                ' image.
                                Form6.Width = Grootte.Width + 6
                                Form6.Height = Grootte.Height + 28
                                Form6.BackgroundImage = achtergrond
                                Thread.Sleep(100)

                                For i = 0 To 14
                                    Form6.bestandsnaam = velden(4)
                                    ' Visible, Left, Top, Width, Height and the colour fields are
                                    ' assigned from strings by implicit conversion. A non-numeric
                                    ' or out-of-range value throws and is handled by the Catch
                                    ' that closes Form5 and Form6.
                                    Form6.LBL(i).Visible = velden(10 + i * 23)
                                    ' In stored texts, "†" stands for a line break.
                                    Form6.texten(i) = velden(11 + i * 23).Replace("†", vbNewLine)
                                    Form6.LBL(i).Left = velden(12 + i * 23)
                                    Form6.LBL(i).Top = velden(13 + i * 23)
                                    Form6.LBL(i).Width = velden(14 + i * 23)
                                    Form6.LBL(i).Height = velden(15 + i * 23)
                                    Dim lfont As String = velden(16 + i * 23)
                                    Dim lettermaat As Integer = velden(17 + i * 23)
                                    Form6.lettergrootte(i) = lettermaat
                                    ' The font field picks one of three codes, stored in helder:
                                    ' "LCD" uses GetFont family 0 (code "0"), "LCD Helder" uses
                                    ' family 1 (code "1"), and any other value is a font name
                                    ' built with the style flags (code "2"). The second loop
                                    ' relies on these codes.
                                    If lfont = "LCD" Then
                                        Dim lettertypen As String() = {"24 LED.ttf", "24 LED Bright.ttf"}
                                        Dim lcdfamily As Drawing.Text.PrivateFontCollection = GetFont(lettertypen)
                                        Dim lcdfont As New Font(lcdfamily.Families(0), lettermaat, FontStyle.Regular)
                                        Form6.LBL(i).Font = lcdfont
                                        Form6.helder(i) = "0"

                                    ElseIf lfont = "LCD Helder" Then
                                        Dim lettertypen As String() = {"24 LED.ttf", "24 LED Bright.ttf"}
                                        Dim lcdfamily As Drawing.Text.PrivateFontCollection = GetFont(lettertypen)
                                        Dim lcdfont As New Font(lcdfamily.Families(1), lettermaat, FontStyle.Regular)
                                        Form6.LBL(i).Font = lcdfont
                                        Form6.helder(i) = "1"

                                    Else
                                        Dim stijl As FontStyle
                                        ' FontStyle starts at Regular (0), and each flag is a
                                        ' distinct bit, so adding acts like Or. For example, Bold
                                        ' plus Underline gives 1+4=5.
                                        If CBool(velden(18 + i * 23)) Then stijl += FontStyle.Bold
                                        If CBool(velden(19 + i * 23)) Then stijl += FontStyle.Italic
                                        If CBool(velden(20 + i * 23)) Then stijl += FontStyle.Underline
                                        If CBool(velden(21 + i * 23)) Then stijl += FontStyle.Strikeout
                                        Try
                                            ' If building the named font throws, the user is
                                            ' warned and Verdana is used with the same size and
                                            ' style.
                                            Dim newfont As New Font(lfont, lettermaat, stijl)
                                            Form6.LBL(i).Font = newfont
                                        Catch ex As Exception
                                            MessageBox.Show(Taal.letterverd(0) & lfont & Taal.letterverd(1))
                                            Dim newfont As New Font("Verdana", lettermaat, stijl)
                                            Form6.LBL(i).Font = newfont
                                        End Try
                                        Form6.helder(i) = "2"
                                    End If
                                    ' An empty threshold or reduction is stored as "0" before
                                    ' conversion, so it never fails on empty input.
                                    If velden(22 + i * 23) = "" Then velden(22 + i * 23) = 0
                                    Form6.vanaf(i) = Convert.ToInt32(velden(22 + i * 23))
                                    If velden(23 + i * 23) = "" Then velden(23 + i * 23) = 0
                                    Form6.verander(i) = Convert.ToInt32(velden(23 + i * 23))
                                    Form6.LBL(i).ForeColor = Drawing.Color.FromArgb(velden(24 + i * 23), velden(25 + i * 23), velden(26 + i * 23))
                                    ' "Trans" makes the background transparent and the colour
                                    ' fields 28–30 are ignored; any other value reads those three
                                    ' fields as RGB.
                                    If velden(27 + i * 23) = "Trans" Then
                                        Form6.LBL(i).BackColor = System.Drawing.Color.Transparent
                                    Else
                                        Dim achtergrondkleur As Drawing.Color = Drawing.Color.FromArgb(velden(28 + i * 23), velden(29 + i * 23), velden(30 + i * 23))
                                        Form6.LBL(i).BackColor = achtergrondkleur
                                    End If

                                    Form6.LBL(i).TextAlign = velden(31 + i * 23)
                                    ' A rand value of "1" later gives the label a FixedSingle
                                    ' border; any other value gives no border.
                                    Form6.rand(i) = velden(32 + i * 23)
                                    Thread.Sleep(10)
                                Next
                                For i = 0 To 14
                                    Dim gebruikt As String = Form6.texten(i)
                                    ' String.Replace is case-sensitive, so "$voorkant" and
                                    ' "$VOORKANT" are distinct: the upper-case placeholder gets
                                    ' the upper-cased text. For example, "Lijn $nr $ZIJKANT" with
                                    ' TextBox15 "5" and TextBox2 "Centrum" becomes "Lijn 5
                                    ' CENTRUM". CheckBox1 then upper-cases the whole result.
                                    gebruikt = gebruikt.Replace("$voorkant", TextBox1.Text)
                                    gebruikt = gebruikt.Replace("$VOORKANT", StrConv(TextBox1.Text, VbStrConv.Uppercase))
                                    gebruikt = gebruikt.Replace("$zijkant", TextBox2.Text)
                                    gebruikt = gebruikt.Replace("$ZIJKANT", StrConv(TextBox2.Text, VbStrConv.Uppercase))
                                    gebruikt = gebruikt.Replace("$van", TextBox14.Text)
                                    gebruikt = gebruikt.Replace("$VAN", StrConv(TextBox14.Text, VbStrConv.Uppercase))
                                    gebruikt = gebruikt.Replace("$via", TextBox13.Text)
                                    gebruikt = gebruikt.Replace("$VIA", StrConv(TextBox13.Text, VbStrConv.Uppercase))
                                    gebruikt = gebruikt.Replace("$nr", TextBox15.Text)
                                    gebruikt = gebruikt.Replace("$NR", StrConv(TextBox15.Text, VbStrConv.Uppercase))
                                    If CheckBox1.Checked Then gebruikt = StrConv(gebruikt, VbStrConv.Uppercase)
                                    Form6.LBL(i).Text = gebruikt

                                    ' Text longer than vanaf characters is drawn at lettergrootte
                                    ' minus verander, but never below 1. For example, size 20 with
                                    ' reduction 6 gives 14, and reduction 25 gives 20-25=-5, which
                                    ' is raised to 1. With vanaf 0, any non-empty text is reduced.
                                    If gebruikt.Length > Form6.vanaf(i) Then
                                        If Form6.helder(i) = "0" Then
                                            Dim groot_verander As Int32
                                            If Form6.lettergrootte(i) - Form6.verander(i) < 1 Then groot_verander = 1 Else groot_verander = Form6.lettergrootte(i) - Form6.verander(i)
                                            ' For codes "0" and "1", both branches here build the
                                            ' font from EmbedFonts families 0 and 1.
                                            Dim lcdfont As New Font(EmbedFonts.Families(0), groot_verander, FontStyle.Regular)
                                            Form6.LBL(i).Font = lcdfont
                                        ElseIf Form6.helder(i) = "1" Then
                                            Dim groot_verander As Int32
                                            If Form6.lettergrootte(i) - Form6.verander(i) < 1 Then groot_verander = 1 Else groot_verander = Form6.lettergrootte(i) - Form6.verander(i)
                                            Dim lcdfont As New Font(EmbedFonts.Families(1), groot_verander, FontStyle.Regular)
                                            Form6.LBL(i).Font = lcdfont
                                        Else
                                            ' The style and font name are taken from the font the
                                            ' first loop assigned, so the resize keeps bold,
                                            ' italic and the rest.
                                            Dim letterstijl As FontStyle
                                            If Form6.LBL(i).Font.Bold Then letterstijl += FontStyle.Bold
                                            If Form6.LBL(i).Font.Italic Then letterstijl += FontStyle.Italic
                                            If Form6.LBL(i).Font.Underline Then letterstijl += FontStyle.Underline
                                            If Form6.LBL(i).Font.Strikeout Then letterstijl += FontStyle.Strikeout
                                            Dim fontname As String = Form6.LBL(i).Font.Name
                                            Dim groot_verander As Int32
                                            If Form6.lettergrootte(i) - Form6.verander(i) < 1 Then groot_verander = 1 Else groot_verander = Form6.lettergrootte(i) - Form6.verander(i)
                                            Dim newfont As New Font(fontname, groot_verander, letterstijl)
                                            Form6.LBL(i).Font = newfont

                                        End If
                                    Else
                                        ' At or below the threshold, the label gets its stored
                                        ' full size again.
                                        If Form6.helder(i) = "0" Then
                                            Dim lcdfont As New Font(EmbedFonts.Families(0), Form6.lettergrootte(i), FontStyle.Regular)
                                            Form6.LBL(i).Font = lcdfont
                                        ElseIf Form6.helder(i) = "1" Then
                                            Dim lcdfont As New Font(EmbedFonts.Families(1), Form6.lettergrootte(i), FontStyle.Regular)
                                            Form6.LBL(i).Font = lcdfont
                                        Else
                                            Dim letterstijl As FontStyle
                                            If Form6.LBL(i).Font.Bold Then letterstijl += FontStyle.Bold
                                            If Form6.LBL(i).Font.Italic Then letterstijl += FontStyle.Italic
                                            If Form6.LBL(i).Font.Underline Then letterstijl += FontStyle.Underline
                                            If Form6.LBL(i).Font.Strikeout Then letterstijl += FontStyle.Strikeout
                                            Dim fontname As String = Form6.LBL(i).Font.Name
                                            Dim newfont As New Font(fontname, Form6.lettergrootte(i), letterstijl)
                                            Form6.LBL(i).Font = newfont

                                        End If
                                    End If
                                Next
                                For i = 0 To 14
                                    If Form6.rand(i) = "1" Then
                                        Form6.LBL(i).BorderStyle = BorderStyle.FixedSingle
                                    Else
                                        Form6.LBL(i).BorderStyle = BorderStyle.None
                                    End If
                                Next
                                ' The timer is started only after every label's text, font and
                                ' border is set.
                                Form6.Timer1.Start()
                            Else
                                MessageBox.Show(Taal.nietjuist)
                            End If
                        Catch ex As Exception
                            ' This catches a missing .afb file, bad field values, and a field list
                            ' too short for all 15 records; it closes Form5 and Form6 and shows
                            ' Taal.lezen.
                            Form5.Close()
                            Form6.Close()
                            MessageBox.Show(Taal.lezen)
                        End Try
                    Else
                        MessageBox.Show(Taal.ongeldigeversie)
                    End If
                Else
                    MessageBox.Show(Taal.bestaatniet)
                End If
            Catch ex As Exception
                MessageBox.Show(Taal.incompleet)
            End Try
        End If

        ' Returns True on every path, including after each error message, so the result carries no
        ' success information.
        Return True
    End Function

    ''' <summary>
    ''' Updates Form4 during each download. counter is zero-based, so counter+1 gives the "n of
    ''' total" position. Byte counts are shown in kB, rounded.
    ''' </summary>
    Private Sub OnDownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        Dim fileSize As Long = e.TotalBytesToReceive
        Dim bytesReceived As Long = e.BytesReceived
        Dim percentage As Integer = e.ProgressPercentage

        Form4.ProgressBar1.Value = percentage
        Form4.Label1.Text = Taal.download(0) & (counter + 1) & Taal.download(1) & ListBox7.Items.Count & ": " & ListBox7.Items(counter)
        Form4.Label2.Text = Math.Round(bytesReceived / 1024) & Taal.download(2) & Math.Round(fileSize / 1024) & " kB"
    End Sub

    ''' <summary>
    ''' When created on the UI thread, WebClient raises this event there, which is why Form4 and
    ''' this form can be touched directly. counter is incremented first, so it now points at the
    ''' next file, or equals the item count after the last one.
    ''' </summary>
    Private Sub OnFileDownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        counter = counter + 1
        ' A failed download ends the chain: no further file is requested, Form4 closes and this
        ' form is enabled again.
        If e.Error IsNot Nothing Then
            MessageBox.Show(Taal.foutdown)
            Me.Enabled = True
            Form4.Close()
            Return
        End If
        If counter = Me.ListBox7.Items.Count Then
            ' Cancellation is only checked once the last file has completed.
            If e.Cancelled Then Return


                ' The script changes to the startup folder, deletes the current executable,
                ' renames the downloaded .new file to take its place, starts it and exits.
                RichTextBox2.Text = "@echo off" & Environment.NewLine & "cd /d """ & locatie & """" & Environment.NewLine & "del ""Bestemming GTW.exe""" & Environment.NewLine & "rename ""Bestemming GTW.new"" ""Bestemming GTW.exe""" & Environment.NewLine & "START ""Bestemming GTW"" ""Bestemming GTW.exe""" & Environment.NewLine & "exit"
                RichTextBox2.SaveFile(locatie & "\update.bat", RichTextBoxStreamType.PlainText)
                RichTextBox2.Text = ""

                ' End stops this application right after the script is launched; the script's del
                ' needs the executable to no longer be running.
                Process.Start(locatie & "\update.bat")

                End


        Else
            ' Waits half a second on the event thread before requesting the next file.
            Threading.Thread.Sleep(500)
            ' Each file is saved under its ListBox7 name in the startup folder. Its completion
            ' re-enters this handler, which chains the downloads one after another.
            wc.DownloadFileAsync(New Uri("http://downloads.example/" & ListBox7.Items(counter)), locatie & "\" & ListBox7.Items(counter))

        End If


    End Sub
End Class
