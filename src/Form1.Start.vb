' Drives the main window: on load it restores the saved language, finds the folders holding
' aceit.exe and train.exe, fills the favourites list from bestemmingen.txt and the plug-in list
' from Plug-Ins\*.best, and then may run updaten. Settings live under
' HKEY_LOCAL_MACHINE\SOFTWARE\GTW. Form1_Load reads them, and the language buttons, the folder
' buttons and the first-start dialog write them again, so each value survives a restart. Status
' texts go to Label6, and each handler that sets one restarts Timer1. updaten compares the
' downloaded version text with Label54, which Form1_Load fills before calling it, and starts the
' file downloads through wc.
Imports System.IO
Imports System.Net
Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two font file names, filled in Form1_Load and handed to GetFont, whose result goes into
    ''' EmbedFonts.
    ''' </summary>
    Dim FontResources(1) As String
    ''' <summary>
    ''' Set to True only as the last step of Form1_Load, after the update check, so it is False for
    ''' everything that runs while the form loads.
    ''' </summary>
    Dim gereed As Boolean

    ''' <summary>
    ''' Declared WithEvents so the handlers below can name them in Handles clauses; without it those
    ''' clauses do not compile.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Checks for a newer version and, if there is one, starts downloading its files; it always
    ''' returns True and reports every outcome through Label6. The steps run in order: clear old
    ''' files, ping with a one-second limit, download update.txt and compare it with Label54,
    ''' download files.txt and keep only names inside locatie, then start the first asynchronous
    ''' download. An exception from a download or from parsing a version lands in the Catch and
    ''' shows Taal.kannietverb.
    ''' </summary>
    Private Function updaten()
        RichTextBox2.Text = ""
        ' Leftovers from an earlier run are removed so the File.Exists checks below see only what
        ' this run downloads.
        If System.IO.File.Exists(locatie & "update.txt") Then System.IO.File.Delete(locatie & "update.txt")
        If System.IO.File.Exists(locatie & "best.txt") Then System.IO.File.Delete(locatie & "best.txt")
        Label6.Text = Taal.verbinden
        ' No reply within 1000 ms skips all downloads and shows Taal.verbnogm.
        If My.Computer.Network.Ping("downloads.example", 1000) Then
            Label6.Text = Taal.verbonden
            Dim filePath = locatie & "update.txt"
            Try
                My.Computer.Network.DownloadFile("http://downloads.example/update.txt", locatie & "update.txt", "USERNAME_PLACEHOLDER", "PASSWORD_PLACEHOLDER")
                If System.IO.File.Exists(filePath) Then
                    Dim sr As New StreamReader(filePath)
                    Dim versie As String
                    ' The whole file is the version text, so it must parse as a Version; a
                    ' one-part text such as "2" or any non-numeric text throws and ends in the
                    ' Catch.
                    RichTextBox2.Text = sr.ReadToEnd
                    sr.Close()
                    If System.IO.File.Exists(locatie & "update.txt") Then System.IO.File.Delete(locatie & "update.txt")
                    versie = Label54.Text
                    ' Compares part by part, major first: "2.1" against "2.0.5" is newer because
                    ' minor 1 beats 0, while "2.0" against "2.0" is not and shows Taal.geenupdate.
                    If New Version(RichTextBox2.Text) > New Version(versie) Then
                        My.Computer.Network.DownloadFile("http://downloads.example/files.txt", locatie & "files.txt", "USERNAME_PLACEHOLDER", "PASSWORD_PLACEHOLDER")
                        Dim sr1 As New StreamReader(locatie & "files.txt")
                        While sr1.Peek <> -1
                            Dim regel As String = sr1.ReadLine()
                            ' Each line is a path relative to locatie; lines that would resolve
                            ' outside it are dropped without a message.
                            If IsBinnenMap(regel) Then ListBox7.Items.Add(regel)
                        End While
                        sr1.Close()
                        If System.IO.File.Exists(locatie & "files.txt") Then System.IO.File.Delete(locatie & "files.txt")

                        ' Handlers are removed before being added, so a second call of updaten
                        ' does not attach them twice and run each progress or completion event
                        ' twice.
                        wc.Credentials = New System.Net.NetworkCredential("USERNAME_PLACEHOLDER", "PASSWORD_PLACEHOLDER")
                        RemoveHandler wc.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
                        RemoveHandler wc.DownloadFileCompleted, AddressOf OnFileDownloadCompleted
                        AddHandler wc.DownloadProgressChanged, New DownloadProgressChangedEventHandler(AddressOf OnDownloadProgressChanged)
                        AddHandler wc.DownloadFileCompleted, New AsyncCompletedEventHandler(AddressOf OnFileDownloadCompleted)
                        Form4.Show()
                        counter = 0
                        ' Only the first listed file is started here; if no line of files.txt
                        ' passed IsBinnenMap, Items(0) throws and the Catch shows
                        ' Taal.kannietverb.
                        wc.DownloadFileAsync(New Uri("http://downloads.example/" & ListBox7.Items(0)), locatie & "\" & ListBox7.Items(0))
                        ' The window stays disabled during the download unless Form7.CheckBox3 is
                        ' checked.
                        If Form7.CheckBox3.Checked = False Then Me.Enabled = False

                    Else
                        Label6.Text = Taal.geenupdate
                    End If
                Else
                    ' Reached when DownloadFile returned without the file appearing at filePath.
                    Label6.Text = Taal.kannietdown
                End If
            Catch ex As Exception
                Label6.Text = Taal.kannietverb

            End Try
        Else
            Label6.Text = Taal.verbnogm
        End If
        Return True
    End Function

    ''' <summary>
    ''' True only when naam, appended to locatie, resolves to a path strictly below locatie. With
    ''' locatie C:\GTW the base becomes C:\GTW\, so fonts\a.ttf (C:\GTW\fonts\a.ttf) passes, while
    ''' ..\b.exe (C:\b.exe) fails. A name that makes GetFullPath throw gives False.
    ''' </summary>
    Private Function IsBinnenMap(ByVal naam As String) As Boolean
        Try
            Dim basis As String = Path.GetFullPath(locatie & "\")
            ' The trailing separator keeps a sibling folder such as C:\GTW2 from passing a prefix
            ' test against C:\GTW.
            If Not basis.EndsWith(Path.DirectorySeparatorChar.ToString()) Then basis &= Path.DirectorySeparatorChar
            Dim doel As String = Path.GetFullPath(locatie & "\" & naam)
            ' Case is ignored, as in Windows paths; equal length means naam resolved to the folder
            ' itself, as an empty name does, and that is rejected.
            Return doel.Length > basis.Length AndAlso doel.StartsWith(basis, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Button1 and Button8 both run the same Genereer.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Genereer()

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button gains its check and when it loses it, so each switch
    ''' between RadioButton1, 2 and 3 runs two of these three handlers. All three reset the same
    ''' detail controls and put Button27 at y = 162; they differ only in CheckBox1, which
    ''' RadioButton3 clears and the other two set.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' van mediabestemming naar linkbestemming
        LinkLabel8.Visible = False
        Label55.Visible = False
        ' Clearing Image, not only hiding the box, leaves PictureBox2 empty until code assigns a
        ' new image.
        PictureBox2.Image = Nothing
        PictureBox2.Visible = False
        CheckBox1.Checked = True
        Label56.Visible = False
        Label57.Visible = False
        Label58.Visible = False
        TextBox13.Visible = False
        TextBox14.Visible = False
        TextBox15.Visible = False
        Button36.Visible = False
        Button37.Visible = False
        Button38.Visible = False
        Button27.Top = 162

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ' van linkbestemming naar mediabestemming
        LinkLabel8.Visible = False
        Label55.Visible = False
        PictureBox2.Image = Nothing
        PictureBox2.Visible = False
        CheckBox1.Checked = False
        Label56.Visible = False
        Label57.Visible = False
        Label58.Visible = False
        TextBox13.Visible = False
        TextBox14.Visible = False
        TextBox15.Visible = False
        Button36.Visible = False
        Button37.Visible = False
        Button38.Visible = False
        Button27.Top = 162

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' van automatisch naar linkbestemming
        LinkLabel8.Visible = False
        Label55.Visible = False
        PictureBox2.Image = Nothing
        PictureBox2.Visible = False
        CheckBox1.Checked = True
        Label56.Visible = False
        Label57.Visible = False
        Label58.Visible = False
        TextBox13.Visible = False
        TextBox14.Visible = False
        TextBox15.Visible = False
        Button36.Visible = False
        Button37.Visible = False
        Button38.Visible = False
        Button27.Top = 162


    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Matches only when the whole text is exactly enter debug, case included, and shows Form7
        ' each time the text becomes that.
        If TextBox1.Text = "enter debug" Then Form7.Show()

    End Sub

    ''' <summary>
    ''' Uses Click, not CheckedChanged, so setting Checked from code in Form1_Load or Form3 does not
    ''' write the registry again; the stored code is what Form1_Load reads at the next start.
    ''' </summary>
    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Taal", "NL")
        Taal.NL()
    End Sub

    Private Sub RadioButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Taal", "EN")
        Taal.EN()
    End Sub

    Private Sub RadioButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Taal", "DE")
        Taal.DE()
    End Sub

    ''' <summary>
    ''' Runs the start-up in order: labels and fonts, language, leftover files, first-run notice,
    ''' the two tool folders, favourites, plug-ins, ListView1 columns, and last the optional update
    ''' check.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label7.Text = My.Application.Info.Copyright
        ' Label54 holds the running version that updaten compares with the downloaded one, so it
        ' must be set before updaten runs.
        Label54.Text = Application.ProductVersion
        Dim bestand As String
        Me.Text = "Bestemming GTW " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        ' With PictureBox1 as parent, Transparent makes Label52 show the picture behind it instead
        ' of the form background.
        Label52.Parent = PictureBox1
        Label52.BackColor = Color.Transparent
        FontResources(0) = "24 LED.ttf"
        FontResources(1) = "24 LED Bright.ttf"
        EmbedFonts = GetFont(FontResources)
        Dim taalcode As String
        ' A missing value gives "" and a missing key gives Nothing; neither matches NL, EN or DE,
        ' so both lead to the Form3 dialog.
        taalcode = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Taal", "")
        If taalcode = "NL" Then
            RadioButton7.Checked = True
            Taal.NL()
        ElseIf taalcode = "EN" Then
            RadioButton8.Checked = True
            Taal.EN()
        ElseIf taalcode = "DE" Then
            RadioButton9.Checked = True
            Taal.DE()
        Else
            ' Form3 stores the language, calls the Taal method and checks the matching radio
            ' button before closing with OK.
            If Form3.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Enabled = True
            End If
            ' Disables only when Form7.CheckBox3 is unchecked; Me.Enabled = True further down
            ' enables the window again before the update check.
            If Form7.CheckBox3.Checked = False Then Me.Enabled = False
        End If

        ' Leftovers from an earlier update run are deleted on every start.
        If System.IO.File.Exists(locatie & "\update.txt") Then System.IO.File.Delete(locatie & "\update.txt")
        If System.IO.File.Exists(locatie & "\update.bat") Then System.IO.File.Delete(locatie & "\update.bat")
        If System.IO.File.Exists(locatie & "\files.txt") Then System.IO.File.Delete(locatie & "\files.txt")
        If System.IO.File.Exists(locatie & "\best.txt") Then System.IO.File.Delete(locatie & "\best.txt")

        ' The value 2.0 is written before the question, so the notice appears once: on later
        ' starts the comparison matches and the block is skipped.
        If Not (My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Versie", "") = "2.0") Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Versie", "2.0")
            If MessageBox.Show(Taal.versie2, "", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' RadioButton7 is the NL choice, so Dutch gets Handleiding.pdf and every other
                ' language Manual.pdf; Process.Start opens the document with its associated
                ' program and throws when it cannot.
                If (RadioButton7.Checked) Then
                    Try
                        System.Diagnostics.Process.Start(locatie & "\Handleiding.pdf")
                    Catch ex As Exception
                        MessageBox.Show("Handleiding.pdf " & Taal.nietgevonden)
                    End Try

                Else
                    Try
                        System.Diagnostics.Process.Start(locatie & "\Manual.pdf")
                    Catch ex As Exception
                        MessageBox.Show("Manual.pdf " & Taal.nietgevonden)
                    End Try

                End If
            End If
        End If

        ' The stored folder is used only when aceit.exe exists in it. Otherwise the user picks a
        ' folder, which is kept only if it holds aceit.exe; cancelling leaves TextBox3 unchanged.
        If System.IO.File.Exists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "AceIt", "C:\Program Files\AceIt") + "\aceit.exe") = True Then
            TextBox3.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "AceIt", "C:\Program Files\AceIt")
        Else
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If System.IO.File.Exists(FolderBrowserDialog1.SelectedPath & "\aceit.exe") Then
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "AceIt", FolderBrowserDialog1.SelectedPath)
                    TextBox3.Text = FolderBrowserDialog1.SelectedPath
                Else
                    MessageBox.Show(Taal.aceitniet)
                End If
            End If
        End If
        ' Unlike the aceit.exe case, the fallback path is stored without checking that train.exe
        ' exists there.
        If System.IO.File.Exists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "MSTS", "C:\Program Files\") + "\train.exe") = True Then
            TextBox4.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "MSTS", "C:\Program Files\")
        Else
            TextBox4.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Train Simulator\1.0", "Path", "C:\Program Files\Microsoft Games\Train Simulator")
            ' A missing key gives Nothing, which the TextBox turns into an empty Text, so the
            ' Wow6432Node copy of the key is tried next.
            If TextBox4.Text = "" Then
                TextBox4.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\Microsoft Games\Train Simulator\1.0", "Path", "C:\Program Files\Microsoft Games\Train Simulator")
            End If
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "MSTS", TextBox4.Text)


        End If

        bestand = Application.StartupPath & "\bestemmingen.txt"

        If System.IO.File.Exists(bestand) Then
            Dim velden As String()
            Dim sr As New StreamReader(Application.StartupPath & "\bestemmingen.txt")
            While sr.Peek <> -1
                ' Fields are separated by ‡; only the first is listed, checked by default. For
                ' Sneek‡Sneek‡Leeuwarden‡‡37912 the list shows Sneek, and a line without ‡ is
                ' listed whole.
                velden = sr.ReadLine().Split("‡")
                CheckedListBox1.Items.Add(velden(0), True)
            End While
            ' RichTextBox1 receives the whole file as well as the parsed names.
            RichTextBox1.Text = GetFileContents(bestand, "")
            sr.Close()
        Else
            ' OpenOrCreate followed at once by Close leaves an empty bestemmingen.txt for later
            ' saves.
            Dim fs1 As New FileStream(bestand, FileMode.OpenOrCreate, FileAccess.Write, _
FileShare.ReadWrite)
            Dim writer As New StreamWriter(fs1)
            writer.Close()
            Label6.Text = Taal.databest
            ' Stop followed by Start restarts Timer1's interval from zero, the same pattern every
            ' handler here uses after setting Label6.
            Timer1.Stop()
            Timer1.Start()
        End If
        Try
            Dim dirInfo As New System.IO.DirectoryInfo(Application.StartupPath & "\Plug-Ins\")
            Dim fileList As System.IO.FileInfo() = dirInfo.GetFiles("*.best")
            Dim fileInfo As System.IO.FileInfo
            Dim naamdelen As String()
            ' The text before the first dot becomes the entry, so Extra.best lists Extra and
            ' a.b.best lists a. RadioButton10 and ComboBox1 become visible only when at least one
            ' file is found; a missing Plug-Ins folder throws, and the error is ignored.
            For Each fileInfo In fileList
                ' List of available .best files present in installation dir
                naamdelen = fileInfo.Name.Split(".")
                ComboBox1.Items.Add(naamdelen(0))
                RadioButton10.Visible = True
                ComboBox1.Visible = True
            Next
        Catch x As Exception
        End Try
        ' Show then Hide creates Form7's window without leaving it on screen.
        Form7.Show()
        Form7.Hide()

        ' dit voor de update
        ListView1.Columns.Add("Naam", 126, HorizontalAlignment.Left)
        ListView1.Columns.Add("Auteur", 120, HorizontalAlignment.Left)

        Dim update As String

        ' Enables the window again in case the language block disabled it; updaten may then
        ' disable it.
        Me.Enabled = True
        update = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Update", "")
        ' An absent value counts as on: 1 is stored and, since update is still "" rather than 0,
        ' updaten runs. Only 0 turns the check off.
        If update = "" Then My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Update", "1")
        If update = "0" Then
            CheckBox2.Checked = False
        Else
            CheckBox2.Checked = True

            updaten()
        End If
        gereed = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The dialog opens at the current folder; the choice is saved only if aceit.exe is in it,
        ' otherwise TextBox3 and the registry stay unchanged.
        FolderBrowserDialog1.SelectedPath = TextBox3.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If System.IO.File.Exists(FolderBrowserDialog1.SelectedPath & "\aceit.exe") Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "AceIt", FolderBrowserDialog1.SelectedPath)
                TextBox3.Text = FolderBrowserDialog1.SelectedPath
                Label6.Text = Taal.aceitgew
                Timer1.Stop()
                Timer1.Start()
            Else
                MessageBox.Show(Taal.aceitniet)
            End If
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.railsite.example")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.webmaker.example")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox1.Text = ""
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TextBox2.Text = ""
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' With no selection SelectedItem is Nothing, which equals "" in this comparison, so the
        ' message shows and nothing is copied.
        If ListBox2.SelectedItem = "" Then
            MessageBox.Show(Taal.kiesbest)
        Else
            TextBox1.Text = ""
            ' The selected name goes into both TextBox1 and TextBox2, uppercased when CheckBox1 is
            ' checked (Zwolle becomes ZWOLLE); TextBox13 and TextBox14 are cleared, and TextBox15
            ' is left alone.
            If CheckBox1.Checked Then
                TextBox1.Text = StrConv(ListBox2.SelectedItem, VbStrConv.Uppercase)
            Else
                TextBox1.Text = ListBox2.SelectedItem
            End If
            If CheckBox1.Checked Then
                TextBox2.Text = StrConv(ListBox2.SelectedItem, VbStrConv.Uppercase)
            Else
                TextBox2.Text = ListBox2.SelectedItem
            End If
            TextBox13.Text = ""
            TextBox14.Text = ""
            Label6.Text = Taal.besting
            Timer1.Stop()
            Timer1.Start()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Works like Button5_Click, with ListBox3 as the source.
        If ListBox3.SelectedItem = "" Then
            MessageBox.Show(Taal.kiesbest)
        Else
            TextBox1.Text = ""
            If CheckBox1.Checked Then
                TextBox1.Text = StrConv(ListBox3.SelectedItem, VbStrConv.Uppercase)
            Else
                TextBox1.Text = ListBox3.SelectedItem
            End If
            If CheckBox1.Checked Then
                TextBox2.Text = StrConv(ListBox3.SelectedItem, VbStrConv.Uppercase)
            Else
                TextBox2.Text = ListBox3.SelectedItem
            End If
            TextBox13.Text = ""
            TextBox14.Text = ""
            Label6.Text = Taal.besting
            Timer1.Stop()
            Timer1.Start()
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Works like Button5_Click, with ListBox4 as the source.
        If ListBox4.SelectedItem = "" Then
            MessageBox.Show(Taal.kiesbest)
        Else
            TextBox1.Text = ""
            If CheckBox1.Checked Then
                TextBox1.Text = StrConv(ListBox4.SelectedItem, VbStrConv.Uppercase)
            Else
                TextBox1.Text = ListBox4.SelectedItem
            End If
            If CheckBox1.Checked Then
                TextBox2.Text = StrConv(ListBox4.SelectedItem, VbStrConv.Uppercase)
            Else
                TextBox2.Text = ListBox4.SelectedItem
            End If
            TextBox13.Text = ""
            TextBox14.Text = ""
            Label6.Text = Taal.besting
            Timer1.Stop()
            Timer1.Start()
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Genereer()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("http://www.webmaker.example/")

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Works like Button2_Click for the folder holding train.exe, stored in the MSTS value and
        ' TextBox4.
        FolderBrowserDialog2.SelectedPath = TextBox4.Text
        If FolderBrowserDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If System.IO.File.Exists(FolderBrowserDialog2.SelectedPath & "\train.exe") Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "MSTS", FolderBrowserDialog2.SelectedPath)
                TextBox4.Text = FolderBrowserDialog2.SelectedPath
                Label6.Text = Taal.mstsgew
                Timer1.Stop()
                Timer1.Start()
            Else
                MessageBox.Show(Taal.mstsniet)
            End If
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Reads the path again from the simulator's registry key, falling back to the Wow6432Node
        ' copy when the first read is empty, and stores the result in MSTS without checking for
        ' train.exe.
        TextBox4.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Train Simulator\1.0", "Path", "C:\Program Files\Microsoft Games\Train Simulator")
        If TextBox4.Text = "" Then
            TextBox4.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\Microsoft Games\Train Simulator\1.0", "Path", "C:\Program Files\Microsoft Games\Train Simulator")
            Label6.Text = Taal.mstsgew
            Timer1.Stop()
            Timer1.Start()
        End If
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "MSTS", TextBox4.Text)
    End Sub

End Class
