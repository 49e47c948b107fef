Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Preview image loaded from the selected template's .exa file in
    ''' ComboBox1_SelectedIndexChanged; each new selection replaces it, or clears PictureBox2 when
    ''' no preview file exists.
    ''' </summary>
    Public plaatje As Bitmap
    ''' <summary>
    ''' Copies the four values held in Label21, Label23, Label62 and Label64 into the destination,
    ''' via, from and number sign fields, then shows a status message. Stopping and starting Timer1
    ''' resets its interval, so the message stays for a full interval.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        TextBox1.Text = Label21.Text
        TextBox2.Text = Label23.Text
        TextBox14.Text = Label62.Text
        TextBox13.Text = Label64.Text
        Label6.Text = Taal.besting
        Timer1.Stop()
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Looks the train number up in treinnummers.txt beside the program, one line per number:
    ''' number‡route‡front‡side‡from‡via. An unknown number shows the two Taal.bestemmingen texts.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Label19.Text = Taal.bestemmingen(0)
        Label21.Text = Taal.bestemmingen(1)
        Label23.Text = Taal.bestemmingen(1)
        Label62.Text = ""
        Label64.Text = ""
        For Each regel As String In File.ReadAllLines(Application.StartupPath & "\treinnummers.txt")
            Dim velden() As String = regel.Split("‡")
            If velden(0) = TextBox5.Text Then
                Label19.Text = velden(1)
                If CheckBox1.Checked Then
                    Label21.Text = StrConv(velden(2), VbStrConv.Uppercase)
                    Label23.Text = StrConv(velden(3), VbStrConv.Uppercase)
                Else
                    Label21.Text = velden(2)
                    Label23.Text = velden(3)
                End If
                Label62.Text = velden(4)
                Label64.Text = velden(5)
            End If
        Next
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Genereer()
    End Sub

    ''' <summary>
    ''' Deletes every unchecked entry from bestemmingen.txt. The file is read into RichTextBox1
    ''' first, because the StreamWriter below truncates it; after that, line N of RichTextBox1 is
    ''' the text of list row N. For example, with rows A, B, C and B unchecked, only the lines for A
    ''' and C are written back.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Dim velden() As String
        Dim rijen As Integer

        Dim bestand As String = Application.StartupPath & "\" & "bestemmingen.txt"
        RichTextBox1.Text = GetFileContents(bestand, "")
        Dim writer As StreamWriter
        ' Either branch leaves the file empty before writing. The second branch also creates the
        ' file when it is missing and reports that on the status label.
        If File.Exists(bestand) Then
            writer = New StreamWriter(bestand)
        Else
            Dim fs As New FileStream(bestand, FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite)
            writer = New StreamWriter(fs)
            Label6.Text = Taal.databest
            Timer1.Stop()
            Timer1.Start()
        End If
        ' Assumes the list rows and the file lines match one for one; a list with more rows than
        ' RichTextBox1 has lines would make Lines(rijen) throw.
        For rijen = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.CheckedIndices.Contains(rijen) = True Then
                writer.WriteLine(RichTextBox1.Lines(rijen))
            End If
        Next
        writer.Close()
        ' Rebuilds the list from the rewritten file. Each line is split on ‡ and only its first
        ' field, the destination, becomes the row text; every row is added already checked.
        CheckedListBox1.Items.Clear()
        RichTextBox1.Text = ""
        RichTextBox1.Text = GetFileContents(bestand, "")
        If File.Exists(bestand) Then
            Try
                Dim reader As StreamReader = New StreamReader(bestand)
                Do While reader.Peek <> -1
                    Dim regel As String = reader.ReadLine()
                    velden = regel.Split("‡")
                    CheckedListBox1.Items.Add(velden(0), True)
                Loop

                reader.Close()
            Catch ex As Exception
                MessageBox.Show(Taal.foutdata)
            End Try
            ' The edit fields are cleared because the entry they showed may be gone and the row
            ' indices have shifted.
            TextBox11.Text = ""
            TextBox12.Text = ""
            Label6.Text = Taal.opgeslagen
            Timer1.Stop()
            Timer1.Start()
        Else
            MessageBox.Show(Taal.datanietg)
        End If
    End Sub

    ''' <summary>
    ''' Appends the edit fields as a new entry. File.ReadAllLines throws if bestemmingen.txt does
    ''' not exist, so the file must already be there.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim velden() As String
        Dim bestand As String = Application.StartupPath & "\" & "bestemmingen.txt"
        Dim lines As New List(Of String)(File.ReadAllLines(bestand))
        ' A record has two fields when the three extra boxes are empty, and five otherwise, in the
        ' order TextBox11, 12, 16, 17, 18. For example, destination A with via B and only a number
        ' N is stored as "A‡B‡‡‡N".
        If TextBox16.Text = "" And TextBox17.Text = "" And TextBox18.Text = "" Then
            lines.Add(TextBox11.Text & "‡" & TextBox12.Text)
        Else
            lines.Add(TextBox11.Text & "‡" & TextBox12.Text & "‡" & TextBox16.Text & "‡" & TextBox17.Text & "‡" & TextBox18.Text)
        End If
        File.WriteAllLines(bestand, lines.ToArray)
        Label6.Text = Taal.bestisopg
        Timer1.Stop()
        Timer1.Start()
        CheckedListBox1.Items.Clear()
        RichTextBox1.Text = ""
        RichTextBox1.Text = GetFileContents(bestand, "")
        If File.Exists(bestand) Then
            Try
                Dim reader As StreamReader = New StreamReader(bestand)
                Do While reader.Peek <> -1
                    Dim regel As String = reader.ReadLine()
                    velden = regel.Split("‡")
                    CheckedListBox1.Items.Add(velden(0), True)
                Loop

                reader.Close()
                ' Selecting the new last row raises SelectedIndexChanged, which loads the
                ' just-saved line back into the edit fields.
                CheckedListBox1.SetSelected(CheckedListBox1.Items.Count - 1, True)
            Catch ex As Exception
                MessageBox.Show(Taal.foutdata)
            End Try
        Else
            MessageBox.Show(Taal.datanietg)
        End If
    End Sub

    ''' <summary>
    ''' Fills the edit fields from the file line that belongs to the selected row. When there is no
    ''' valid selection (index -1 after Items.Clear), Lines throws and the fallback "‡" splits into
    ''' two empty fields, which clears every box.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        Dim velden() As String
        Dim regel As String
        Try
            regel = RichTextBox1.Lines(CheckedListBox1.SelectedIndex)
        Catch ex As Exception
            regel = "‡"
        End Try

        velden = regel.Split("‡")
        TextBox11.Text = velden(0)
        ' Two-field records have no elements 2 to 4, so each of those reads is caught and its box
        ' is emptied.
        Try
            TextBox12.Text = velden(1)
        Catch ex As Exception
            TextBox12.Text = ""
        End Try
        Try
            TextBox16.Text = velden(2)
        Catch ex As Exception
            TextBox16.Text = ""
        End Try
        Try
            TextBox17.Text = velden(3)
        Catch ex As Exception
            TextBox17.Text = ""
        End Try
        Try
            TextBox18.Text = velden(4)
        Catch ex As Exception
            TextBox18.Text = ""
        End Try
        ' Setting the boxes above raises the TextChanged handlers, which enable Button28.
        ' Disabling it last means the update button only becomes active after the user edits
        ' something.
        Button28.Enabled = False
    End Sub

    ''' <summary>
    ''' Editing the destination turns on the update button only while a list row is selected, since
    ''' Button28_Click writes over that row's line.
    ''' </summary>
    Private Sub TextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged
        If CheckedListBox1.SelectedIndex > -1 Then
            Button28.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the edit fields into the sign fields: 16 to 14 (from) and 17 to 13 (via). Clearing
    ''' TextBox1 first makes its text always change, so its TextChanged event fires even when the
    ''' destination is the same as before.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        TextBox1.Text = ""
        TextBox1.Text = TextBox11.Text
        TextBox2.Text = TextBox12.Text
        TextBox14.Text = TextBox16.Text
        TextBox13.Text = TextBox17.Text
        ' An empty stored number leaves the number already on the sign unchanged instead of
        ' blanking it.
        If TextBox18.Text <> "" Then
            TextBox15.Text = TextBox18.Text
        End If
        Label6.Text = Taal.besting
        Timer1.Stop()
        Timer1.Start()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Genereer()
    End Sub

    ''' <summary>
    ''' Saves the current sign fields as a new entry. TextBox14 is written before TextBox13, which
    ''' matches the field order that Button25 and the edit fields read back (field 2 is from, field
    ''' 3 is via). The file must already exist, as in Button23.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim velden() As String
        Dim bestand As String = Application.StartupPath & "\" & "bestemmingen.txt"
        Dim lines As New List(Of String)(File.ReadAllLines(bestand))
        If TextBox13.Text = "" And TextBox14.Text = "" And TextBox15.Text = "" Then
            lines.Add(TextBox1.Text & "‡" & TextBox2.Text)
        Else
            lines.Add(TextBox1.Text & "‡" & TextBox2.Text & "‡" & TextBox14.Text & "‡" & TextBox13.Text & "‡" & TextBox15.Text)
        End If
        File.WriteAllLines(bestand, lines.ToArray)
        Label6.Text = Taal.bestisopg
        Timer1.Stop()
        Timer1.Start()
        CheckedListBox1.Items.Clear()
        RichTextBox1.Text = ""
        RichTextBox1.Text = GetFileContents(bestand, "")
        If File.Exists(bestand) Then
            Try
                Dim reader As StreamReader = New StreamReader(bestand)
                Do While reader.Peek <> -1
                    Dim regel As String = reader.ReadLine()
                    velden = regel.Split("‡")
                    CheckedListBox1.Items.Add(velden(0), True)
                Loop
                reader.Close()
            Catch ex As Exception
                MessageBox.Show(Taal.foutdata)
            End Try
        Else
            MessageBox.Show(Taal.datanietg)
        End If
    End Sub

    ''' <summary>
    ''' Passes an empty string as sender; the refresh only runs when gereed is set.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If gereed Then
            TextBox5_TextChanged("", e)
        End If
    End Sub

    Private Sub TextBox12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        If CheckedListBox1.SelectedIndex > -1 Then
            Button28.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the selected entry. The text range of that line in RichTextBox1 is replaced with
    ''' the record built from the edit fields, and then every line up to the list's row count is
    ''' written back. Unlike Button24, this does not look at check states. Example: with row 1 "A‡B"
    ''' edited to "A‡C", the file becomes row 0, "A‡C", row 2.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Dim velden() As String
        Dim bestand As String = Application.StartupPath & "\" & "bestemmingen.txt"
        RichTextBox1.Select(RichTextBox1.GetFirstCharIndexFromLine(CheckedListBox1.SelectedIndex), RichTextBox1.Lines(CheckedListBox1.SelectedIndex).Length)
        If TextBox16.Text = "" And TextBox17.Text = "" And TextBox18.Text = "" Then
            RichTextBox1.SelectedText = TextBox11.Text & "‡" & TextBox12.Text
        Else
            RichTextBox1.SelectedText = TextBox11.Text & "‡" & TextBox12.Text & "‡" & TextBox16.Text & "‡" & TextBox17.Text & "‡" & TextBox18.Text
        End If
        Dim rijen As Integer
        Dim writer As StreamWriter
        If File.Exists(bestand) Then
            writer = New StreamWriter(bestand)
        Else
            Dim fs As New FileStream(bestand, FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite)
            writer = New StreamWriter(fs)
        End If
        For rijen = 0 To CheckedListBox1.Items.Count - 1
            writer.WriteLine(RichTextBox1.Lines(rijen))
        Next
        writer.Close()
        Label6.Text = Taal.bestisopg
        Timer1.Stop()
        Timer1.Start()
        ' The index has to be saved before Items.Clear resets it to -1. Assigning it back
        ' reselects the same row, which reloads the edit fields and disables Button28 again.
        Dim selrijnr As Integer = CheckedListBox1.SelectedIndex
        CheckedListBox1.Items.Clear()
        RichTextBox1.Text = ""
        RichTextBox1.Text = GetFileContents(bestand, "")
        If File.Exists(bestand) Then
            Try
                Dim reader As StreamReader = New StreamReader(bestand)
                Do While reader.Peek <> -1
                    Dim regel As String = reader.ReadLine()
                    velden = regel.Split("‡")
                    CheckedListBox1.Items.Add(velden(0), True)
                Loop
                reader.Close()
            Catch ex As Exception
                MessageBox.Show(Taal.foutdata)
            End Try
            CheckedListBox1.SelectedIndex = selrijnr
        Else
            MessageBox.Show(Taal.datanietg)
        End If
    End Sub

    ''' <summary>
    ''' Makes Timer1 act as a one-shot that clears the status message one interval after it was last
    ''' set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Label6.Text = ""
    End Sub

    Private Sub LinkLabel3_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start("http://forms.example")
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Process.Start("mailto:webmaster@forms.example")
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        updaten()
    End Sub
    ''' <summary>
    ''' Any new status text restarts the countdown. Clearing the label in Timer1_Tick also ends up
    ''' here and starts one more interval; that later tick sets the same empty text, raises no
    ''' change, and leaves the timer stopped.
    ''' </summary>
    Private Sub Label6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.TextChanged
        Timer1.Stop()
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Stores the choice as the string "1" or "0" in the Update value under
    ''' HKEY_LOCAL_MACHINE\SOFTWARE\GTW; Registry.SetValue creates the key if it is missing.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Update", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\GTW\", "Update", "0")
        End If
    End Sub

    ''' <summary>
    ''' RadioButton7 chooses which of the two manual file names is opened. Process.Start opens the
    ''' file with its associated program, and a missing file throws, which is reported with the file
    ''' name.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If RadioButton7.Checked = True Then
            Try
                Process.Start(locatie & "\Handleiding.pdf")
            Catch ex As Exception
                MessageBox.Show("Handleiding.pdf " & Taal.nietgevonden)
            End Try
        Else
            Try
                Process.Start(locatie & "\Manual.pdf")
            Catch ex As Exception
                MessageBox.Show("Manual.pdf " & Taal.nietgevonden)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same choice and error handling as Button30, applied to the two readme file names.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        If RadioButton7.Checked = True Then
            Try
                Process.Start(locatie & "\Leesmij.txt")
            Catch ex As Exception
                MessageBox.Show("Leesmij.txt " & Taal.nietgevonden)
            End Try
        Else
            Try
                Process.Start(locatie & "\Readme.txt")
            Catch ex As Exception
                MessageBox.Show("Readme.txt " & Taal.nietgevonden)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies dx8vb.dll from the program folder into the Windows system folder and registers it
    ''' there with regsvr32. The question in direct3d(0) has to be answered Yes first; a missing DLL
    ''' only shows direct3d(4).
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        If File.Exists(Application.StartupPath & "\" & "dx8vb.dll") Then
            If MessageBox.Show(Taal.direct3d(0), "", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                ' A regsvr32 in SysWOW64 means 64-bit Windows, where that folder holds the 32-bit
                ' system files; otherwise System32 is used. The copy overwrites an existing DLL.
                If My.Computer.FileSystem.FileExists("C:\Windows\SysWOW64\regsvr32.exe") Then
                    MessageBox.Show(Taal.direct3d(1))
                    File.Copy(Application.StartupPath & "\" & "dx8vb.dll", "C:\Windows\SysWOW64\dx8vb.dll", True)
                    System.Threading.Thread.Sleep(500)

                    ' Process.Start does not wait for regsvr32 to finish, so direct3d(3) may
                    ' appear before registration has completed.
                    Process.Start("C:\Windows\SysWOW64\regsvr32.exe", "C:\Windows\SysWOW64\dx8vb.dll")

                Else
                    MessageBox.Show(Taal.direct3d(2))
                    File.Copy(Application.StartupPath & "\" & "dx8vb.dll", "C:\Windows\System32\dx8vb.dll", True)
                    System.Threading.Thread.Sleep(500)

                    Process.Start("C:\Windows\System32\regsvr32.exe", "C:\Windows\System32\dx8vb.dll")

                End If
                MessageBox.Show(Taal.direct3d(3))
            End If
        Else
            MessageBox.Show(Taal.direct3d(4))
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen template Plug-Ins\&lt;name&gt;.best as plain text, decrypts it with
    ''' DecryptString, and splits it on ‡ into positional fields. The fields are: 1 is the contact
    ''' caption, 2 and 3 are the link kind and target, 5 to 9 are the default sign values, and 355
    ''' is CheckBox1's state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        RadioButton10.Checked = True
        RichTextBox3.Text = ""
        Dim fs As FileStream
        fs = New FileStream(Application.StartupPath & "\" & "Plug-Ins\" & ComboBox1.SelectedItem & ".best", _
                   FileMode.Open, FileAccess.Read, FileShare.None)
        RichTextBox3.LoadFile(fs, RichTextBoxStreamType.PlainText)
        fs.Close()
        fs.Dispose()
        RichTextBox3.Text = DecryptString(RichTextBox3.Text)
        Dim velden() As String = RichTextBox3.Text.Split("‡")
        ' Element 355 is missing in shorter templates, and a value that does not convert to
        ' Boolean also throws; both cases leave CheckBox1 unticked.
        Try
            CheckBox1.Checked = velden(355)
        Catch ex As Exception
            CheckBox1.Checked = False
        End Try
        If velden(3) = "" Then
            LinkLabel8.Visible = False
            Label55.Visible = True
            Label55.Text = velden(1)
        Else
            LinkLabel8.Visible = True
            Label55.Visible = False
            LinkLabel8.Text = velden(1)
            If velden(2) = 1 Then
                LinkLabel8.Tag = "mailto:" & velden(3)
            Else
                LinkLabel8.Tag = "http://" & velden(3)
            End If
        End If
        TextBox1.Text = velden(5)
        TextBox2.Text = velden(6)
        TextBox14.Text = velden(7)
        TextBox13.Text = velden(8)
        TextBox15.Text = velden(9)

        ' Find returns -1 when the text is absent, so each optional row (via, from, number) is
        ' shown only when its placeholder occurs in the decrypted template. The number row checks
        ' only the lowercase $nr.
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

        ' Stacks the visible optional rows from the top in fixed 26-pixel steps (text boxes at
        ' 162, 188, 214, buttons 2 pixels higher, labels 3 pixels lower) and moves Button27 below
        ' the last one. For example, with via and number shown, via takes 162 and number 188, and
        ' Button27 goes to 214.
        If Label57.Visible And Label56.Visible And Label58.Visible Then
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
        ElseIf Label57.Visible And Label56.Visible Then
            Label57.Top = 165
            Label56.Top = 191
            TextBox14.Top = 162
            TextBox13.Top = 188
            Button37.Top = 160
            Button36.Top = 186
            Button27.Top = 214
        ElseIf Label58.Visible And Label56.Visible Then
            Label56.Top = 165
            Label58.Top = 191
            TextBox13.Top = 162
            TextBox15.Top = 188
            Button36.Top = 160
            Button38.Top = 186
            Button27.Top = 214
        ElseIf Label58.Visible And Label57.Visible Then
            Label57.Top = 165
            Label58.Top = 191
            TextBox14.Top = 162
            TextBox15.Top = 188
            Button37.Top = 160
            Button38.Top = 186
            Button27.Top = 214
        ElseIf Label57.Visible Then
            Label57.Top = 165
            TextBox14.Top = 162
            Button37.Top = 160
            Button27.Top = 188
        ElseIf Label56.Visible Then
            Label56.Top = 165
            TextBox13.Top = 162
            Button36.Top = 160
            Button27.Top = 188
        ElseIf Label58.Visible Then
            Label58.Top = 165
            TextBox15.Top = 162
            Button38.Top = 160
            Button27.Top = 188
        Else
            Button27.Top = 162
        End If
        ' The preview comes from a .exa file with the template's name, loaded as a Bitmap; the
        ' thread then sleeps for a second, which holds up the UI.
        PictureBox2.Visible = True
        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
        If File.Exists(Application.StartupPath & "\" & "Plug-Ins\" & ComboBox1.SelectedItem.ToString & ".exa") Then


            plaatje = New Bitmap((Application.StartupPath & "\" & "Plug-Ins\" & ComboBox1.SelectedItem.ToString & ".exa").Replace("\"c, Path.DirectorySeparatorChar))
            PictureBox2.Image = plaatje
            System.Threading.Thread.Sleep(1000)

        Else
            PictureBox2.Image = Nothing

        End If


        ' Button35 is shown only when the template has a .txt or .pdf file of the same name beside
        ' it.
        If File.Exists(Application.StartupPath & "\" & "Plug-Ins\" & ComboBox1.SelectedItem & ".txt") Or _
        File.Exists(Application.StartupPath & "\" & "Plug-Ins\" & ComboBox1.SelectedItem & ".pdf") Then
            Button35.Visible = True
        Else
            Button35.Visible = False
        End If
    End Sub

    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button

    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox

    Friend WithEvents Button35 As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox11, 12, 16, 17 and 18 are the edit fields for one saved record, holding fields 0 to 4
    ''' in that order.
    ''' </summary>
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
End Class
