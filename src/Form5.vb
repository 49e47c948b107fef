Imports System.Drawing.Text
Imports System.IO

''' <summary>
''' Lets the user build a custom sign layout on a bitmap and writes it as an encrypted plug-in. All
''' per-field state lives in Form6: its fifteen labels LBL(0..14) are the live preview, and its
''' arrays texten, helder, lettergrootte, vanaf, verander and rand hold each field's raw text, font
''' mode, base size, length threshold, size reduction and border flag. The editors on this form
''' always act on the field at index NumericUpDown7.Value − 1. SetData copies that field into the
''' editors, and the change handlers write edits straight back into Form6 and call teksten to
''' re-render every label. Nearly every handler does nothing until a bitmap path is in TextBox1, and
''' the string flag opgeslagen tracks unsaved changes for the close button.
''' </summary>
Public Class Form5

    ' Lettertypes
    Private EmbedFonts As New PrivateFontCollection()
    ''' <summary>
    ''' Two slots (upper bound 1) for the LED font file names that Form5_Load hands to
    ''' Form1.GetFont.
    ''' </summary>
    Private FontResources(1) As String

    ' Aanpassingen controleren
    Dim imagechanged As String = "0"
    ''' <summary>
    ''' "1" while nothing needs saving and "0" after any edit; Button6 asks for confirmation only
    ''' when it is "0", and a successful save or the first timer tick sets it back to "1".
    ''' </summary>
    Public opgeslagen As String = "1"

    ''' <summary>
    ''' Set to "0" by SetData and by the field-count handler while they load a field's position and
    ''' size, so the four position/size ValueChanged handlers skip waardes; otherwise setting Top
    ''' alone would make waardes write the editors' width and height, still those of the previously
    ''' shown field, onto the newly selected label.
    ''' </summary>
    Dim reageer As String = "1"

    ' Is er een nieuwe ExtraBord bijgekomen?
    Public gew As Integer

    ''' <summary>
    ''' Picks the sign bitmap, sizes and centres Form6 around it, clamps the position and size
    ''' editors to it and shows as many preview labels as NumericUpDown6 asks for.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        OpenFileDialog1.FileName = TextBox1.Text

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Only the four extensions in all-lowercase or all-uppercase pass; a name such as
            ' "sign.Png" ends at the Taal.ongeldig message below.
            If Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".bmp" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".jpg" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".gif" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".png" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".BMP" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".JPG" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".GIF" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".PNG" Then
                ' Set as soon as the extension passes, even if the size test below then rejects
                ' the bitmap; on an overwrite save this flag decides whether the bitmap file is
                ' copied again.
                imagechanged = "1"

                ' The current top, left, width and height are kept as strings so they can be
                ' restored if changing the maxima below clamps a size to zero.
                Dim x As String = NumericUpDown1.Value
                Dim y As String = NumericUpDown2.Value
                Dim w As String = NumericUpDown3.Value
                Dim h As String = NumericUpDown4.Value

                Dim Afb As New Drawing.Bitmap(OpenFileDialog1.FileName)
                Dim S As Size = Afb.Size
                Dim Scherm_HoogteBreedte As Rectangle
                Dim schermbreedte As Integer
                Dim schermhoogte As Integer
                Dim buitenbreedte As Integer
                Dim buitenhoogte As Integer

                If S.Height = S.Width And (S.Width = 64 Or S.Width = 128 Or S.Width = 256 Or S.Width = 512 Or S.Width = 1024) Then
                    TextBox1.Text = OpenFileDialog1.FileName

                    ' Form6 is made 6 pixels wider and 28 taller than the bitmap, which becomes
                    ' its background.
                    Form6.Width = S.Width + 6
                    Form6.Height = S.Height + 28
                    If Form6.BackgroundImage IsNot Nothing Then Form6.BackgroundImage.Dispose()
                    Form6.BackgroundImage = Afb
                    System.Threading.Thread.Sleep(250)
                    ' Lowering a NumericUpDown Maximum below its Value pulls the Value down to the
                    ' new Maximum, which raises ValueChanged and so runs waardes on the current
                    ' label.
                    NumericUpDown1.Maximum = S.Width
                    NumericUpDown2.Maximum = S.Height
                    ' The size maxima are what remains after the current offset, the width after
                    ' the left and the height after the top: for a 256-pixel bitmap with an
                    ' offset of 10 the limit is 246.
                    NumericUpDown3.Maximum = S.Width - NumericUpDown2.Value
                    NumericUpDown4.Maximum = S.Height - NumericUpDown1.Value
                    'Centreren
                    Scherm_HoogteBreedte = Screen.PrimaryScreen.Bounds
                    schermbreedte = Scherm_HoogteBreedte.Width
                    schermhoogte = Scherm_HoogteBreedte.Height
                    ' Halving the spare width and height of the screen centres Form6, so a
                    ' 1920×1080 screen and a 262×284 form give the point (829, 398).
                    buitenbreedte = schermbreedte - Form6.Width
                    buitenhoogte = schermhoogte - Form6.Height

                    Form6.Location = New Point(buitenbreedte / 2, buitenhoogte / 2)

                    ' Only when a size editor has been clamped to zero are all four values
                    ' restored, each from its saved string or, if that exceeds the new maximum,
                    ' from the designer default (10, 10, 241, 50).
                    If NumericUpDown3.Value = 0 Or NumericUpDown4.Value = 0 Then

                        If x > NumericUpDown1.Maximum = True Then
                            NumericUpDown1.Value = 10
                        Else
                            NumericUpDown1.Value = x
                        End If

                        If y > NumericUpDown2.Maximum = True Then
                            NumericUpDown2.Value = 10
                        Else
                            NumericUpDown2.Value = y
                        End If

                        If w > NumericUpDown3.Maximum = True Then
                            NumericUpDown3.Value = 241
                        Else
                            NumericUpDown3.Value = w
                        End If

                        If h > NumericUpDown4.Maximum = True Then
                            NumericUpDown4.Value = 50
                        Else
                            NumericUpDown4.Value = h
                        End If

                    End If


                    Form6.Visible = True
                    ' Labels with an index below the field count are shown: a count of 3 shows
                    ' LBL(0) to LBL(2) and hides the other twelve.
                    For i As Integer = 0 To 14
                        If i < NumericUpDown6.Value = True Then
                            Form6.LBL(i).Visible = True
                        Else
                            Form6.LBL(i).Visible = False
                        End If
                    Next
                Else
                    ' A rejected size leaves TextBox1 and Form6 as they were, yet the line after
                    ' still marks the form unsaved.
                    Afb.Dispose()
                    MessageBox.Show(Taal.formaat)
                End If
                opgeslagen = "0"
            Else
                MessageBox.Show(Taal.ongeldig)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changes the number of active fields. With no bitmap it does nothing; at zero it greys out
    ''' the field editors, otherwise it re-enables them, limits the field selector to the new count
    ''' and reloads the selected field before updating which labels are visible.
    ''' </summary>
    Private Sub NumericUpDown6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown6.ValueChanged

        If TextBox1.Text = "" Then
            Exit Sub
        End If

        If NumericUpDown6.Value = 0 Then

            Label13.Enabled = False
            Label3.Enabled = False
            Label4.Enabled = False
            Label5.Enabled = False
            Label6.Enabled = False
            Label8.Enabled = False
            Label10.Enabled = False
            Label11.Enabled = False
            Label9.Enabled = False
            Label7.Enabled = False

            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
            NumericUpDown3.Enabled = False
            NumericUpDown4.Enabled = False
            NumericUpDown5.Enabled = False
            NumericUpDown7.Enabled = False

            RadioButton1.Enabled = False
            RadioButton2.Enabled = False
            RadioButton3.Enabled = False

            ComboBox1.Enabled = False

            Button2.Enabled = False
            Button3.Enabled = False

        Else

            ' Label7, NumericUpDown5 and Button2 are left to the font-mode branch below, since
            ' only the LED modes use the point-size box and only the system-font mode uses the
            ' font button.
            Label13.Enabled = True
            Label3.Enabled = True
            Label4.Enabled = True
            Label5.Enabled = True
            Label6.Enabled = True
            Label8.Enabled = True
            Label10.Enabled = True
            Label11.Enabled = True
            Label9.Enabled = True

            NumericUpDown1.Enabled = True
            NumericUpDown2.Enabled = True
            NumericUpDown3.Enabled = True
            NumericUpDown4.Enabled = True
            NumericUpDown7.Enabled = True

            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
            RadioButton3.Enabled = True


            ComboBox1.Enabled = True

            Button3.Enabled = True

            ' Lowering the selector's Maximum clamps its Value, so with field 5 selected a count
            ' of 3 moves the selection to field 3; the index is then read fresh below.
            NumericUpDown7.Maximum = NumericUpDown6.Value

            Dim index As Integer = NumericUpDown7.Value - 1

            ' helder selects the font mode: "0" is the LED font, "1" the bright LED font, anything
            ' else a font from FontDialog1. The size goes into NumericUpDown5 before the radio
            ' button is checked because the radio handlers rebuild the label's font from
            ' NumericUpDown5.
            If Form6.helder(NumericUpDown7.Value - 1) = "0" Then

                NumericUpDown5.Value = Form6.LBL(index).Font.Size
                RadioButton2.Checked = True
                Button2.Enabled = False
                Label7.Enabled = True
                NumericUpDown5.Enabled = True

            ElseIf Form6.helder(NumericUpDown7.Value - 1) = "1" Then

                NumericUpDown5.Value = Form6.LBL(index).Font.Size
                RadioButton3.Checked = True
                Button2.Enabled = False
                Label7.Enabled = True
                NumericUpDown5.Enabled = True

            Else

                Button2.Enabled = True
                Label7.Enabled = False
                NumericUpDown5.Enabled = False
                FontDialog1.Font = Form6.LBL(index).Font
                RadioButton1.Checked = True
                opmaak()

            End If

            ' NumericUpDown1 drives Top and NumericUpDown2 drives Left, matching waardes. As in
            ' SetData, reageer is "0" meanwhile, so the selected label keeps its own values.
            reageer = "0"
            NumericUpDown1.Value = Form6.LBL(index).Top
            NumericUpDown2.Value = Form6.LBL(index).Left
            NumericUpDown3.Maximum = NumericUpDown2.Maximum - NumericUpDown2.Value
            NumericUpDown4.Maximum = NumericUpDown1.Maximum - NumericUpDown1.Value
            NumericUpDown3.Value = Form6.LBL(index).Width
            NumericUpDown4.Value = Form6.LBL(index).Height
            reageer = "1"

            Label11.BackColor = Form6.LBL(index).ForeColor
            ColorDialog1.Color = Form6.LBL(index).ForeColor


            ' A transparent background shows as the Taal.transparant caption on an uncoloured
            ' Label30; any other colour shows as the swatch itself.
            If Form6.LBL(index).BackColor = Color.Transparent Then
                Label30.BackColor = Color.Transparent
                Label30.Text = Taal.transparant
                CheckBox2.Checked = True
            Else
                ColorDialog3.Color = Form6.LBL(index).BackColor
                Label30.BackColor = Form6.LBL(index).BackColor
                Label30.Text = ""
                CheckBox2.Checked = False
            End If

            ' Maps the label's alignment to the combo index; selecting the index fires
            ' ComboBox1_SelectedIndexChanged, which writes the same alignment back.
            Dim a As ContentAlignment
            a = Form6.LBL(NumericUpDown7.Value - 1).TextAlign

            If a = ContentAlignment.TopLeft Then
                ComboBox1.SelectedIndex = 0
            ElseIf a = ContentAlignment.TopCenter Then
                ComboBox1.SelectedIndex = 1
            ElseIf a = ContentAlignment.TopRight Then
                ComboBox1.SelectedIndex = 2
            ElseIf a = ContentAlignment.MiddleLeft Then
                ComboBox1.SelectedIndex = 3
            ElseIf a = ContentAlignment.MiddleCenter Then
                ComboBox1.SelectedIndex = 4
            ElseIf a = ContentAlignment.MiddleRight Then
                ComboBox1.SelectedIndex = 5
            ElseIf a = ContentAlignment.BottomLeft Then
                ComboBox1.SelectedIndex = 6
            ElseIf a = ContentAlignment.BottomCenter Then
                ComboBox1.SelectedIndex = 7
            ElseIf a = ContentAlignment.BottomRight Then
                ComboBox1.SelectedIndex = 8
            End If

        End If


        If TextBox1.Text = "" Then
        Else

            For i As Integer = 0 To 14
                If i < NumericUpDown6.Value = True Then
                    Form6.LBL(i).Visible = True
                Else
                    Form6.LBL(i).Visible = False
                End If
            Next

        End If

        opgeslagen = "0"

    End Sub

    ''' <summary>
    ''' ComboBox1 lists the nine positions row by row from top-left to bottom-right, so index 5
    ''' gives MiddleRight. Unlike most handlers it runs without a bitmap, so the index 4 set on load
    ''' already centres LBL(0).
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Select Case ComboBox1.SelectedIndex
            Case 0
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.TopLeft
            Case 1
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.TopCenter
            Case 2
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.TopRight
            Case 3
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.MiddleLeft
            Case 4
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.MiddleCenter
            Case 5
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.MiddleRight
            Case 6
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.BottomLeft
            Case 7
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.BottomCenter
            Case 8
                Form6.LBL(NumericUpDown7.Value - 1).TextAlign = ContentAlignment.BottomRight
        End Select
        opgeslagen = "0"
    End Sub

    ''' <summary>
    ''' Copies the four position/size editors onto the selected label and recomputes the size limits
    ''' so the field stays inside the bitmap: with NumericUpDown2.Maximum 256 and left 40, width is
    ''' capped at 216.
    ''' </summary>
    Sub waardes()

        If TextBox1.Text = "" Then
        Else

            Form6.LBL(NumericUpDown7.Value - 1).Height = NumericUpDown4.Value
            Form6.LBL(NumericUpDown7.Value - 1).Width = NumericUpDown3.Value
            Form6.LBL(NumericUpDown7.Value - 1).Left = NumericUpDown2.Value
            Form6.LBL(NumericUpDown7.Value - 1).Top = NumericUpDown1.Value

            NumericUpDown3.Maximum = NumericUpDown2.Maximum - NumericUpDown2.Value
            NumericUpDown4.Maximum = NumericUpDown1.Maximum - NumericUpDown1.Value

            opgeslagen = "0"

        End If

    End Sub


    ''' <summary>
    ''' Applies a chosen text colour to the selected label and to the Label11 swatch; cancelling the
    ''' dialog changes nothing.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        If TextBox1.Text = "" Then
        Else

            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Label11.BackColor = ColorDialog1.Color
                Form6.LBL(NumericUpDown7.Value - 1).ForeColor = ColorDialog1.Color
                opgeslagen = "0"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies a chosen system font to the selected label. opmaak refreshes the RadioButton1
    ''' caption, and the rounded size is stored in lettergrootte because teksten rebuilds every font
    ''' from that array: an 11.25 pt choice is kept as 11 pt.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        If TextBox1.Text = "" Then
        Else


            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                opmaak()
                Form6.LBL(NumericUpDown7.Value - 1).Font = FontDialog1.Font
                Form6.lettergrootte(NumericUpDown7.Value - 1) = Math.Round(FontDialog1.Font.Size)
                teksten()
                opgeslagen = "0"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the RadioButton1 caption from FontDialog1, such as "Verdana, 12 pt", then appends
    ''' Taal.opmaaks(0) to Taal.opmaaks(3) for bold, italic, underline and strikeout, in the language
    ''' that was applied last.
    ''' </summary>
    Sub opmaak()

        RadioButton1.Text = FontDialog1.Font.Name & ", " & Math.Round(FontDialog1.Font.Size) & " pt"

        If FontDialog1.Font.Bold = True Then
            RadioButton1.Text = RadioButton1.Text & Taal.opmaaks(0)
        End If
        If FontDialog1.Font.Italic = True Then
            RadioButton1.Text = RadioButton1.Text & Taal.opmaaks(1)
        End If
        If FontDialog1.Font.Underline = True Then
            RadioButton1.Text = RadioButton1.Text & Taal.opmaaks(2)
        End If
        If FontDialog1.Font.Strikeout = True Then
            RadioButton1.Text = RadioButton1.Text & Taal.opmaaks(3)
        End If

    End Sub

    ''' <summary>
    ''' Loads the two LED fonts, shows the default font caption and colour swatch, centres the first
    ''' field's text, then starts the timer whose first tick resets the per-field defaults.
    ''' </summary>
    Private Sub Form5_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' fonts
        FontResources(0) = "24 LED.ttf"
        FontResources(1) = "24 LED Bright.ttf"
        ' EmbedFonts.Families(0) backs the "LCD Style" option and Families(1) the "LCD Style
        ' Helder" option throughout this form.
        EmbedFonts = Form1.GetFont(FontResources)

        opmaak()
        Label11.BackColor = ColorDialog1.Color
        ComboBox1.SelectedIndex = 4

        System.Threading.Thread.Sleep(100)
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Switches the selected field to the LED font at the NumericUpDown5 size and records mode "0",
    ''' disabling the font button and enabling the point-size box; teksten then applies the size
    ''' rule for long texts.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            Button2.Enabled = False
            Label7.Enabled = True
            NumericUpDown5.Enabled = True
            Dim myFont As New Drawing.Font(EmbedFonts.Families(0), NumericUpDown5.Value, Drawing.FontStyle.Regular)
            Form6.LBL(NumericUpDown7.Value - 1).Font = myFont
            Form6.helder(NumericUpDown7.Value - 1) = "0"

            opgeslagen = "0"
            Form6.lettergrootte(NumericUpDown7.Value - 1) = NumericUpDown5.Value
            teksten()
        End If

    End Sub

    ''' <summary>
    ''' Switches the selected field back to the FontDialog1 font and records mode "2", which teksten
    ''' treats as a system font; the point-size box is disabled because the size now comes from the
    ''' font dialog.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If TextBox1.Text = "" Then
        Else
            If RadioButton1.Checked Then
                Button2.Enabled = True
                Label7.Enabled = False
                NumericUpDown5.Enabled = False
                Form6.LBL(NumericUpDown7.Value - 1).Font = FontDialog1.Font
                Form6.helder(NumericUpDown7.Value - 1) = "2"

                opgeslagen = "0"
                Form6.lettergrootte(NumericUpDown7.Value - 1) = Math.Round(FontDialog1.Font.Size)
                teksten()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the field chosen in NumericUpDown7 into every editor. The font mode comes first
    ''' because the radio handlers rewrite the label's font; position, size, length threshold,
    ''' reduction, border and text follow while reageer is "0"; colours and alignment come last.
    ''' </summary>
    Sub SetData()

        If TextBox1.Text = "" Then
        Else

            Dim index As Integer = NumericUpDown7.Value - 1

            If Form6.helder(NumericUpDown7.Value - 1) = "0" Then

                NumericUpDown5.Value = Form6.LBL(index).Font.Size
                RadioButton2.Checked = True

            ElseIf Form6.helder(NumericUpDown7.Value - 1) = "1" Then

                NumericUpDown5.Value = Form6.LBL(index).Font.Size
                RadioButton3.Checked = True

            Else

                FontDialog1.Font = Form6.LBL(index).Font
                RadioButton1.Checked = True
                opmaak()
            End If

            reageer = "0"


            NumericUpDown1.Value = Form6.LBL(index).Top
            NumericUpDown2.Value = Form6.LBL(index).Left
            ' The size maxima are recomputed from this field's top and left before width and
            ' height are assigned, so those values are checked against this field's room and not
            ' the previous field's.
            NumericUpDown3.Maximum = NumericUpDown2.Maximum - NumericUpDown2.Value
            NumericUpDown4.Maximum = NumericUpDown1.Maximum - NumericUpDown1.Value

            NumericUpDown3.Value = Form6.LBL(index).Width
            NumericUpDown4.Value = Form6.LBL(index).Height

            ' These set the threshold and reduction editors, whose ValueChanged handlers write the
            ' same values back into Form6 and re-render.
            NumericUpDown8.Value = Form6.vanaf(index)
            NumericUpDown9.Value = Form6.verander(index)

            If Form6.rand(NumericUpDown7.Value - 1) = "1" Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If

            ' Assigning the text raises TextBox2_TextChanged, which stores it back in texten and
            ' calls teksten.
            TextBox2.Text = Form6.texten(index)

            reageer = "1"

            Label11.BackColor = Form6.LBL(index).ForeColor
            ColorDialog1.Color = Form6.LBL(index).ForeColor

            teksten()

            If Form6.LBL(index).BackColor = Color.Transparent Then
                Label30.BackColor = Color.Transparent
                Label30.Text = Taal.transparant
                CheckBox2.Checked = True
            Else
                ColorDialog3.Color = Form6.LBL(index).BackColor
                Label30.BackColor = Form6.LBL(index).BackColor
                Label30.Text = ""
                CheckBox2.Checked = False
            End If

            Dim a As ContentAlignment
            a = Form6.LBL(NumericUpDown7.Value - 1).TextAlign

            If a = ContentAlignment.TopLeft Then
                ComboBox1.SelectedIndex = 0
            ElseIf a = ContentAlignment.TopCenter Then
                ComboBox1.SelectedIndex = 1
            ElseIf a = ContentAlignment.TopRight Then
                ComboBox1.SelectedIndex = 2
            ElseIf a = ContentAlignment.MiddleLeft Then
                ComboBox1.SelectedIndex = 3
            ElseIf a = ContentAlignment.MiddleCenter Then
                ComboBox1.SelectedIndex = 4
            ElseIf a = ContentAlignment.MiddleRight Then
                ComboBox1.SelectedIndex = 5
            ElseIf a = ContentAlignment.BottomLeft Then
                ComboBox1.SelectedIndex = 6
            ElseIf a = ContentAlignment.BottomCenter Then
                ComboBox1.SelectedIndex = 7
            ElseIf a = ContentAlignment.BottomRight Then
                ComboBox1.SelectedIndex = 8
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only a mouse release on the field selector reloads the editors; SetData is not tied to
    ''' ValueChanged.
    ''' </summary>
    Private Sub NumericUpDown7_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDown7.MouseUp
        SetData()
    End Sub

    ''' <summary>
    ''' Same as RadioButton2_CheckedChanged but with the bright LED font and mode "1".
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            Button2.Enabled = False
            Label7.Enabled = True
            NumericUpDown5.Enabled = True
            Dim myFont As New Drawing.Font(EmbedFonts.Families(1), NumericUpDown5.Value, Drawing.FontStyle.Regular)
            Form6.LBL(NumericUpDown7.Value - 1).Font = myFont
            Form6.helder(NumericUpDown7.Value - 1) = "1"
            Form6.lettergrootte(NumericUpDown7.Value - 1) = NumericUpDown5.Value
            opgeslagen = "0"
            teksten()
        End If
    End Sub

    ''' <summary>
    ''' Stores the point size for either LED mode and re-renders; teksten builds the font from this
    ''' size, so 24 with a reduction of 4 on a long text yields 20 pt.
    ''' </summary>
    Private Sub NumericUpDown5_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDown5.MouseUp

        If TextBox1.Text = "" Then
        Else
            If RadioButton2.Checked Then
                Form6.lettergrootte(NumericUpDown7.Value - 1) = NumericUpDown5.Value
            ElseIf RadioButton3.Checked Then
                Form6.lettergrootte(NumericUpDown7.Value - 1) = NumericUpDown5.Value
            End If
            teksten()
            opgeslagen = "0"
        End If

    End Sub

    ''' <summary>
    ''' texten keeps the raw text with its $ placeholders; only the label shows the substituted
    ''' result.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox2.TextChanged

        If TextBox1.Text = "" Then
        Else
            Form6.texten(NumericUpDown7.Value - 1) = TextBox2.Text
            teksten()
            opgeslagen = "0"
        End If

    End Sub

    ''' <summary>
    ''' Closing also closes Form6 and re-enables Form1. With unsaved changes a No answer keeps both
    ''' forms open.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If opgeslagen = "0" Then
            If MessageBox.Show(Taal.wijzigingen, "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Form6.Close()
                Form1.Enabled = True
                Form1.BringToFront()
            End If
        Else
            Me.Close()
            Form6.Close()
            Form1.Enabled = True
            Form1.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Validates name, author and ACE path, serialises the header and all fifteen fields into one
    ''' ‡-separated string, encrypts it with Form1.EncryptString and writes it, with the bitmap and
    ''' optional preview, into the Plug-Ins folder under the application, then refreshes Form1's
    ''' plug-in list.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

        Dim texten(14) As String

        For i As Integer = 0 To 14
            ' Line breaks in a field's text are stored as † so each text stays a single
            ' ‡-separated value.
            texten(i) = Form6.texten(i).Replace(vbNewLine, "†")
        Next

        ' Checks run in order and stop at the first failure: empty name, empty author, an ACE
        ' path that is empty or does not end in ".ace" in any case, then no bitmap chosen.
        If TextBox4.Text = "" Then
            MessageBox.Show(Taal.naam)
        ElseIf TextBox5.Text = "" Then
            MessageBox.Show(Taal.auteur)
        ElseIf TextBox6.Text = "" Or Not Microsoft.VisualBasic.Right(TextBox6.Text, 4).ToLower = ".ace" Then
            MessageBox.Show(Taal.locatie)
        ElseIf TextBox1.Text = "" Then
            MessageBox.Show(Taal.ongeldig)
        Else

            If Not TextBox11.Text = "" Then 'linkje ingevuld
                If ComboBox2.SelectedIndex < 0 Then
                    MessageBox.Show(Taal.voorvoegsel)
                    ComboBox2.SelectedIndex = 0
                End If
            End If

            ' Header record: a version tag, then author, prefix index, link, ACE path and the five
            ' default values in the order voorkant, zijkant, van, via, nr, each followed by ‡.
            RichTextBox4.Text = "Savedversion3" & "‡" & TextBox5.Text & "‡" & ComboBox2.SelectedIndex & "‡" & TextBox11.Text & "‡" & TextBox6.Text & "‡" & TextBox3.Text & "‡" & TextBox7.Text & "‡" & TextBox9.Text & "‡" & TextBox8.Text & "‡" & TextBox10.Text & "‡"

            ' Each field appends 23 values, each followed by ‡: visibility, text, left, top,
            ' width, height, font, size, bold, italic, underline, strikeout, vanaf, verander, text
            ' R, G, B, "Trans" or "Diff", background R, G, B, alignment and border flag.
            For i As Integer = 0 To 14
                System.Threading.Thread.Sleep(10)
                RichTextBox4.Text = RichTextBox4.Text & Form6.LBL(i).Visible & "‡" & texten(i) & "‡" & Form6.LBL(i).Left & "‡" & Form6.LBL(i).Top & "‡" & Form6.LBL(i).Width & "‡" & Form6.LBL(i).Height & "‡"

                ' The LED modes are written as "LCD" or "LCD Helder" rather than a family name;
                ' the system-font mode stores the font name.
                If Form6.helder(i) = "0" Then
                    RichTextBox4.Text = RichTextBox4.Text & "LCD"
                ElseIf Form6.helder(i) = "1" Then
                    RichTextBox4.Text = RichTextBox4.Text & "LCD Helder"
                Else
                    RichTextBox4.Text = RichTextBox4.Text & Form6.LBL(i).Font.Name
                End If

                ' oude SAVEBESTAND naar nieuw

                If Form6.vanaf(i) = "" Then
                    Form6.vanaf(i) = 0
                End If

                If Form6.verander(i) = "" Then
                    Form6.verander(i) = 0
                End If

                ' Empty vanaf and verander entries have just become 0, so those two slots always
                ' carry a number.
                RichTextBox4.Text = RichTextBox4.Text & "‡" & Form6.lettergrootte(i) & "‡" & Form6.LBL(i).Font.Bold & "‡" & Form6.LBL(i).Font.Italic & "‡" & Form6.LBL(i).Font.Underline & "‡" & Form6.LBL(i).Font.Strikeout & "‡" & Form6.vanaf(i) & "‡" & Form6.verander(i) & "‡" & Form6.LBL(i).ForeColor.R & "‡" & Form6.LBL(i).ForeColor.G & "‡" & Form6.LBL(i).ForeColor.B & "‡"
                If Form6.LBL(i).BackColor = Color.Transparent Then
                    RichTextBox4.Text = RichTextBox4.Text & "Trans"
                Else
                    RichTextBox4.Text = RichTextBox4.Text & "Diff"
                End If
                RichTextBox4.Text = RichTextBox4.Text & "‡" & Form6.LBL(i).BackColor.R & "‡" & Form6.LBL(i).BackColor.G & "‡" & Form6.LBL(i).BackColor.B & "‡" & (Form6.LBL(i).TextAlign) & "‡" & Form6.rand(i) & "‡"


            Next i

            ' After the last field's trailing ‡ another ‡ is added before the "Hoofdletters"
            ' default, so that flag follows an empty slot.
            RichTextBox4.Text = RichTextBox4.Text & "‡" & CheckBox4.Checked
            RichTextBox4.Text = Form1.EncryptString(RichTextBox4.Text)

            ' An existing plug-in of the same name is only replaced after a Yes; on No nothing is
            ' written and opgeslagen stays as it was.
            If File.Exists(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".best") Then
                If MessageBox.Show(Taal.overschrijven, "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Directory.CreateDirectory(Application.StartupPath & "\Plug-Ins\")
                    RichTextBox4.SaveFile(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".best", RichTextBoxStreamType.PlainText)

                    ' When overwriting, the bitmap is copied only if one was picked in this
                    ' session; a new plug-in always copies TextBox1's file.
                    If imagechanged = "1" Then
                        File.Copy(TextBox1.Text, Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".afb", True)
                    End If

                    ' The preview is written only when a new image was picked (gew 1); with an
                    ' empty preview path any old .exa file is removed, and otherwise an existing
                    ' preview is left alone.
                    If (Not TextBox12.Text = "") And gew = "1" Then
                        PictureBox1.Image.Save((Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".exa").Replace("\"c, Path.DirectorySeparatorChar))
                        gew = "0"
                    ElseIf TextBox12.Text = "" Then
                        If File.Exists(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".exa") Then
                            File.Delete(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".exa")
                        End If
                    End If

                    MessageBox.Show(Taal.succes)
                    opgeslagen = "1"
                End If
            Else
                Directory.CreateDirectory(Application.StartupPath & "\Plug-Ins\")
                RichTextBox4.SaveFile(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".best", RichTextBoxStreamType.PlainText)
                File.Copy(TextBox1.Text, Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".afb", True)


                ' For a new plug-in an old .exa file of the same name is deleted before the new
                ' preview is saved.
                If (Not TextBox12.Text = "") And gew = "1" Then

                    If File.Exists(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".exa") Then
                        File.Delete(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".exa")
                    End If

                    PictureBox1.Image.Save((Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".exa").Replace("\"c, Path.DirectorySeparatorChar))
                    gew = "0"
                ElseIf TextBox12.Text = "" Then
                    If File.Exists(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".exa") Then
                        File.Delete(Application.StartupPath & "\Plug-Ins\" & TextBox4.Text & ".exa")
                    End If
                End If

                MessageBox.Show(Taal.succes)
                opgeslagen = "1"
            End If

            ' Rebuilds Form1's plug-in list from every *.best file, using the part of the name
            ' before the first dot: "Intercity.best" is listed as "Intercity". The list and its
            ' radio button are made visible only if at least one file exists.
            Dim d As New DirectoryInfo(Application.StartupPath & "\Plug-Ins\")
            Dim files As FileInfo() = d.GetFiles("*.best")
            Dim bestand As FileInfo
            Form1.ComboBox1.Items.Clear()
            For Each bestand In files
                Dim naamdelen() As String = bestand.Name.Split(".")
                Form1.ComboBox1.Items.Add(naamdelen(0))
                Form1.RadioButton10.Visible = True
                Form1.ComboBox1.Visible = True
            Next

        End If

    End Sub

    ''' <summary>
    ''' Runs once, 250 ms after start: every field's border flag becomes "0" and its base size 12,
    ''' and the form counts as saved. Any values in those arrays before this tick are overwritten.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()

        For i As Integer = 0 To 14
            Form6.rand(i) = "0"
        Next

        For i As Integer = 0 To 14
            Form6.lettergrootte(i) = 12
        Next
        opgeslagen = "1"

    End Sub


    ''' <summary>
    ''' Sets a solid background colour on the selected field. Unchecking CheckBox2 first sends the
    ''' step below to the colour branch; because CheckBox2 reacts only on MouseUp, this change in
    ''' code does not run its handler.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        If TextBox1.Text = "" Then
        Else

            If ColorDialog3.ShowDialog() = Windows.Forms.DialogResult.OK Then

                CheckBox2.Checked = False

                If CheckBox2.Checked Then
                    Label30.Text = Taal.transparant
                    Label30.BackColor = Color.Transparent
                    Form6.LBL(NumericUpDown7.Value - 1).BackColor = Color.Transparent
                Else
                    Label30.Text = ""
                    Label30.BackColor = ColorDialog3.Color
                    Form6.LBL(NumericUpDown7.Value - 1).BackColor = ColorDialog3.Color
                End If
                opgeslagen = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles transparency for the selected field; unchecking applies ColorDialog3's current
    ''' colour. Being tied to MouseUp, setting Checked in code (SetData, Button8) does not touch the
    ''' label.
    ''' </summary>
    Private Sub CheckBox2_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles CheckBox2.MouseUp
        If TextBox1.Text = "" Then
        Else
            If CheckBox2.Checked Then
                Label30.Text = Taal.transparant
                Label30.BackColor = Color.Transparent
                Form6.LBL(NumericUpDown7.Value - 1).BackColor = Color.Transparent
            Else
                Label30.Text = ""
                Label30.BackColor = ColorDialog3.Color
                Form6.LBL(NumericUpDown7.Value - 1).BackColor = ColorDialog3.Color
            End If
            opgeslagen = "0"
        End If
    End Sub

    ''' <summary>
    ''' Toggling the uppercase default re-renders all labels, since teksten applies it.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox4.CheckedChanged
        teksten()
    End Sub

    ''' <summary>
    ''' The four position/size handlers share one rule: act only while reageer is "1" and a bitmap
    ''' is set.
    ''' </summary>
    Private Sub NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        If reageer = "1" And TextBox1.Text = "" = False Then
            waardes()
        End If
    End Sub


    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If reageer = "1" And TextBox1.Text = "" = False Then
            waardes()
        End If
    End Sub

    Private Sub NumericUpDown3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        If reageer = "1" And TextBox1.Text = "" = False Then
            waardes()
        End If
    End Sub

    Private Sub NumericUpDown4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown4.ValueChanged
        If reageer = "1" And TextBox1.Text = "" = False Then
            waardes()
        End If
    End Sub

    ''' <summary>
    ''' Renders all fifteen labels from Form6's stored state and the five default values, then picks
    ''' each label's font size. It runs after almost every edit, and each pass marks the form
    ''' unsaved.
    ''' </summary>
    Sub teksten()

        If TextBox1.Text = "" Then
        Else

            For i As Integer = 0 To 14

                Dim tekst As String = Form6.texten(i)

                ' Replace is case-sensitive: "$van" takes the Van text as typed and "$VAN" its
                ' uppercase form, while a mixed spelling such as "$Van" stays literal. With Van
                ' "Utrecht", "Van $van" becomes "Van Utrecht" and "$VAN" becomes "UTRECHT".
                tekst = tekst.Replace("$voorkant", TextBox3.Text)
                tekst = tekst.Replace("$VOORKANT", StrConv(TextBox3.Text, vbUpperCase))
                tekst = tekst.Replace("$zijkant", TextBox7.Text)
                tekst = tekst.Replace("$ZIJKANT", StrConv(TextBox7.Text, vbUpperCase))
                tekst = tekst.Replace("$van", TextBox9.Text)
                tekst = tekst.Replace("$VAN", StrConv(TextBox9.Text, vbUpperCase))
                tekst = tekst.Replace("$via", TextBox8.Text)
                tekst = tekst.Replace("$VIA", StrConv(TextBox8.Text, vbUpperCase))
                tekst = tekst.Replace("$nr", TextBox10.Text)
                tekst = tekst.Replace("$NR", StrConv(TextBox10.Text, vbUpperCase))

                ' With the uppercase option on, the whole rendered text is uppercased after
                ' substitution.
                If CheckBox4.Checked = True Then
                    tekst = StrConv(tekst, vbUpperCase)
                End If

                Form6.LBL(i).Text = tekst

                ' Texts longer than vanaf characters are shrunk by verander points, never below 1:
                ' base 20, vanaf 12 and verander 4 give 16 pt for an 18-character text while a
                ' 7-character text stays at 20; a verander of −5 enlarges to 25, and base 3 with
                ' verander 5 is raised to 1.
                If tekst.Length > Form6.vanaf(i) Then

                    If Form6.helder(i) = "0" Then

                        Dim groot_verander As Integer
                        If Form6.lettergrootte(i) - Form6.verander(i) < 1 Then
                            groot_verander = 1
                        Else
                            groot_verander = Form6.lettergrootte(i) - Form6.verander(i)
                        End If

                        Dim myFont As New Drawing.Font(EmbedFonts.Families(0), groot_verander, Drawing.FontStyle.Regular)
                        Form6.LBL(i).Font = myFont

                    ElseIf Form6.helder(i) = "1" Then

                        Dim groot_verander As Integer
                        If Form6.lettergrootte(i) - Form6.verander(i) < 1 Then
                            groot_verander = 1
                        Else
                            groot_verander = Form6.lettergrootte(i) - Form6.verander(i)
                        End If

                        Dim myFont As New Drawing.Font(EmbedFonts.Families(1), groot_verander, Drawing.FontStyle.Regular)
                        Form6.LBL(i).Font = myFont

                    Else
                        ' For a system font the style is rebuilt from the label's current flags
                        ' using the FontStyle values Bold 1, Italic 2, Underline 4 and Strikeout
                        ' 8, so bold plus underline gives 5.
                        Dim myFontStyle As FontStyle = FontStyle.Regular
                        If Form6.LBL(i).Font.Bold Then
                            myFontStyle = myFontStyle + FontStyle.Bold
                        End If
                        If Form6.LBL(i).Font.Italic Then
                            myFontStyle = myFontStyle + FontStyle.Italic
                        End If
                        If Form6.LBL(i).Font.Underline Then
                            myFontStyle = myFontStyle + FontStyle.Underline
                        End If
                        If Form6.LBL(i).Font.Strikeout Then
                            myFontStyle = myFontStyle + FontStyle.Strikeout
                        End If
                        Dim naam As String = Form6.LBL(i).Font.Name

                        Dim groot_verander As Integer
                        If Form6.lettergrootte(i) - Form6.verander(i) < 1 Then
                            groot_verander = 1
                        Else
                            groot_verander = Form6.lettergrootte(i) - Form6.verander(i)
                        End If

                        ' The new font keeps name and style but takes its size from lettergrootte,
                        ' so the label returns to its base size once the text is short again.
                        Dim myFont As New Drawing.Font(naam, groot_verander, myFontStyle)
                        Form6.LBL(i).Font = myFont

                    End If

                Else


                    ' At or below the threshold the base size from lettergrootte is used
                    ' unchanged.
                    If Form6.helder(i) = "0" Then
                        Dim myFont As New Drawing.Font(EmbedFonts.Families(0), Form6.lettergrootte(i), Drawing.FontStyle.Regular)
                        Form6.LBL(i).Font = myFont

                    ElseIf Form6.helder(i) = "1" Then
                        Dim myFont As New Drawing.Font(EmbedFonts.Families(1), Form6.lettergrootte(i), Drawing.FontStyle.Regular)
                        Form6.LBL(i).Font = myFont

                    Else
                        Dim myFontStyle As FontStyle = FontStyle.Regular
                        If Form6.LBL(i).Font.Bold Then
                            myFontStyle = myFontStyle + FontStyle.Bold
                        End If
                        If Form6.LBL(i).Font.Italic Then
                            myFontStyle = myFontStyle + FontStyle.Italic
                        End If
                        If Form6.LBL(i).Font.Underline Then
                            myFontStyle = myFontStyle + FontStyle.Underline
                        End If
                        If Form6.LBL(i).Font.Strikeout Then
                            myFontStyle = myFontStyle + FontStyle.Strikeout
                        End If
                        Dim naam As String = Form6.LBL(i).Font.Name
                        Dim myFont As New Drawing.Font(naam, Form6.lettergrootte(i), myFontStyle)
                        Form6.LBL(i).Font = myFont

                    End If

                End If

                opgeslagen = "0"

            Next

        End If

    End Sub


    ''' <summary>
    ''' The five default-value boxes all re-render, because their values feed the placeholders.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox3.TextChanged
        teksten()
    End Sub

    Private Sub TextBox9_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox9.TextChanged
        teksten()
    End Sub

    Private Sub TextBox7_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox7.TextChanged
        teksten()
    End Sub

    Private Sub TextBox8_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox8.TextChanged
        teksten()
    End Sub

    Private Sub TextBox10_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox10.TextChanged
        teksten()
    End Sub
    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click

        If Not TextBox11.Text = "" Then 'linkje ingevuld
            If ComboBox2.SelectedIndex = 0 Then
                System.Diagnostics.Process.Start("http://" & TextBox11.Text)
            ElseIf ComboBox2.SelectedIndex = 1 Then
                System.Diagnostics.Process.Start("mailto:" & TextBox11.Text)
            Else
                MessageBox.Show(Taal.voorongeldig)
            End If
        Else
            MessageBox.Show(Taal.linkongeldig)
        End If

    End Sub

    ''' <summary>
    ''' Clears the preview; the next save then deletes any stored .exa file for this plug-in.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        PictureBox1.Image = Nothing
        TextBox12.Text = ""
    End Sub

    ''' <summary>
    ''' Picks a preview image, scales it to fit 100 pixels wide or 75 high keeping its aspect ratio,
    ''' and sets gew so the next save writes it.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        OpenFileDialog1.FileName = TextBox12.Text

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".bmp" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".jpg" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".gif" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".png" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".BMP" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".JPG" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".GIF" Or Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4) = ".PNG" Then


                Dim w As Integer
                Dim h As Integer
                Dim usrImage As New Bitmap(OpenFileDialog1.FileName)

                ' Landscape or square images get width 100, so 400×200 becomes 100×50; portrait
                ' images get height 75, so 200×300 becomes 50×75.
                If usrImage.Width >= usrImage.Height Then
                    w = 100
                    h = usrImage.Height / (usrImage.Width / 100)
                Else
                    h = 75
                    w = usrImage.Width / (usrImage.Height / 75)
                End If

                Dim newImg As New Bitmap(w, h)

                Dim gr As Graphics = Graphics.FromImage(newImg)
                gr.DrawImage(usrImage, 0, 0, newImg.Width + 1, newImg.Height + 1)
                gr.Dispose()
                usrImage.Dispose()
                PictureBox1.Image = newImg

                TextBox12.Text = OpenFileDialog1.FileName
                gew = "1"
                opgeslagen = "0"

            End If
        End If

    End Sub

    ''' <summary>
    ''' Stores the selected field's border flag. The label's border changes only while "Toon randen"
    ''' is off, because with it on every label already shows a border.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Not TextBox1.Text = "" Then

            If CheckBox1.Checked Then

                Form6.rand(NumericUpDown7.Value - 1) = "1"
            Else
                Form6.rand(NumericUpDown7.Value - 1) = "0"
            End If

            If Not CheckBox3.Checked Then
                If CheckBox1.Checked Then
                    Form6.LBL(NumericUpDown7.Value - 1).BorderStyle = BorderStyle.FixedSingle
                Else
                    Form6.LBL(NumericUpDown7.Value - 1).BorderStyle = BorderStyle.None
                End If
            End If
            opgeslagen = "0"
        End If
    End Sub

    ''' <summary>
    ''' "Toon randen" on gives every label a border for layout work; off falls back to each field's
    ''' own rand flag.
    ''' </summary>
    Private Sub CheckBox3_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles CheckBox3.MouseUp
        If Not TextBox1.Text = "" Then
            For i As Integer = 0 To 14

                If CheckBox3.Checked = True Then
                    Form6.LBL(i).BorderStyle = BorderStyle.FixedSingle
                Else
                    If Form6.rand(i) = "1" Then
                        Form6.LBL(i).BorderStyle = BorderStyle.FixedSingle
                    Else
                        Form6.LBL(i).BorderStyle = BorderStyle.None
                    End If
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' vanaf is the character count beyond which the selected field's text is shrunk; teksten
    ''' applies it at once.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown8.ValueChanged
        If Not TextBox1.Text = "" Then
            Form6.vanaf(NumericUpDown7.Value - 1) = NumericUpDown8.Value
            teksten()
        End If
    End Sub

    ''' <summary>
    ''' verander is the number of points subtracted for long texts; the editor allows −100 to 100,
    ''' so negative values enlarge.
    ''' </summary>
    Private Sub NumericUpDown9_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown9.ValueChanged
        If Not TextBox1.Text = "" Then
            Form6.verander(NumericUpDown7.Value - 1) = NumericUpDown9.Value
            teksten()
        End If
    End Sub

    ''' <summary>
    ''' These handlers only mark the form unsaved.
    ''' </summary>
    Private Sub TextBox4_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox4.TextChanged
        opgeslagen = "0"
    End Sub

    Private Sub TextBox5_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox5.TextChanged
        opgeslagen = "0"
    End Sub

    Private Sub ComboBox2_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ComboBox2.MouseUp
        opgeslagen = "0"
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub

    Private Sub TextBox11_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox11.TextChanged
        opgeslagen = "0"
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        opgeslagen = "0"
    End Sub

    Private Sub TextBox12_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox12.TextChanged
        opgeslagen = "0"
    End Sub

    Private Sub TextBox6_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox6.TextChanged
        opgeslagen = "0"
    End Sub

    Private Sub OpenFileDialog2_FileOk(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog2.FileOk

    End Sub

    ''' <summary>
    ''' Picks the .ace file; the dialog starts in Form1.TextBox4's folder joined with the current
    ''' relative path, and only the part from the "trains" folder on is kept.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click

        OpenFileDialog2.InitialDirectory = Form1.TextBox4.Text & TextBox6.Text

        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then

            TextBox6.Text = ""

            ' haal "\trains\trainset" uit de naam
            Dim delen() As String = OpenFileDialog2.FileName.Split("\"c, Path.DirectorySeparatorChar)
            Dim n As Integer = 0

            ' The first segment equal to "trains" in any case starts the kept part, with its
            ' original casing: "C:\MSTS\Trains\Trainset\ICM\icm.ace" becomes
            ' "\Trains\Trainset\ICM\icm.ace". A path without such a segment leaves the box empty,
            ' as it was cleared above.
            For Each s As String In delen
                If s.ToLower = "trains" Then
                    For p As Integer = n To delen.Length - 1
                        TextBox6.Text = TextBox6.Text & "\" & delen(p)
                    Next p

                    Exit Sub ' zelfde folder

                End If
                n += 1
            Next

        End If

    End Sub
End Class
