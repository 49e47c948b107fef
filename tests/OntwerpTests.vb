''' <summary>
''' Tests the design editor. Form1 opens Form5 (Editor) together with Form6 (Beeld), whose LBL array
''' holds the board's fields; designs are saved as .best files in PlugIns and loaded back into both
''' the editor and the main window. xUnit creates a new instance for each test, so the constructor
''' rewrites the 256×256 and 40×20 PNGs and deletes earlier Testontwerp files, and Dispose removes
''' the .ace. MaakOntwerp builds the same complete design through the user interface for each test
''' that needs a saved one.
''' </summary>
Public Class OntwerpTests
    Implements IDisposable

    ''' <summary>
    ''' Square base bitmap; tests that need a wrong size overwrite it, or the saved copy, with a
    ''' 256×128 image.
    ''' </summary>
    Private ReadOnly bitmap As String = Path.Combine(Map, "ontwerp.png")
    ''' <summary>
    ''' Example picture for the design; after loading, the editor's PictureBox1 holds a 100×50
    ''' image.
    ''' </summary>
    Private ReadOnly voorbeeld As String = Path.Combine(Map, "voorbeeld.png")
    ''' <summary>
    ''' Lies in the MSTS folder so the editor can keep only the part from \trains on.
    ''' </summary>
    Private ReadOnly ace As String = Path.Combine(MstsMap, "trains", "trainset", "GTW_Arriva", "ontwerp.ace")

    ''' <summary>
    ''' Read anew on each use because Start sets the default instances to Nothing, so a cached
    ''' reference would point at a discarded form.
    ''' </summary>
    Private ReadOnly Property Editor As Form5
        Get
            Return Global.Bestemming_GTW.My.MyProject.Forms.Form5
        End Get
    End Property

    Private ReadOnly Property Beeld As Form6
        Get
            Return Global.Bestemming_GTW.My.MyProject.Forms.Form6
        End Get
    End Property

    Public Sub New()
        Maak(bitmap, 256, 256)
        Maak(voorbeeld, 40, 20)
        Directory.CreateDirectory(PlugIns)
        ' Clears earlier Testontwerp.* files, so one test's saved design cannot appear in another
        ' test's ComboBox1 or be loaded by mistake.
        For Each bestand As String In Directory.GetFiles(PlugIns, "Testontwerp.*")
            File.Delete(bestand)
        Next
    End Sub

    ''' <summary>
    ''' Only the .ace is removed; the next constructor rewrites the PNGs and clears the PlugIns
    ''' files.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(ace)
    End Sub

    ''' <summary>
    ''' Writes a solid dark-blue PNG of the given size, used for both valid bitmaps and wrongly
    ''' shaped ones.
    ''' </summary>
    Private Shared Sub Maak(ByVal pad As String, ByVal breedte As Integer, ByVal hoogte As Integer)
        Using afbeelding As New Bitmap(breedte, hoogte)
            Using tekenen As Graphics = Graphics.FromImage(afbeelding)
                tekenen.Clear(Color.DarkBlue)
            End Using
            afbeelding.Save(pad, Imaging.ImageFormat.Png)
        End Using
    End Sub

    ''' <summary>
    ''' Makes the design "Testontwerp" as a user does: Nieuw ontwerp, the base bitmap, two fields (a bold
    ''' system font with $voorkant, an LCD field with $nr, $van and $via), defaults, a contact link and a preview.
    ''' </summary>
    Private Sub MaakOntwerp(ByVal f As Form1)
        ' KiesBestand must come before Button33 because the click opens the dialog modally and
        ' returns only after Ui's timer has answered it.
        Ui.KiesBestand(Editor.OpenFileDialog1, bitmap)
        Ui.Klik(f.Button33)
        Assert.Equal(bitmap, Editor.TextBox1.Text)
        ' The editor's first tick sets every field's base size, before the user types.
        Assert.True(Ui.Wacht(Function() Beeld.lettergrootte(0) = 12, 2000))
        Editor.NumericUpDown6.Value = 2
        Editor.TextBox2.Text = "$voorkant"
        Ui.KiesLettertype(Editor.FontDialog1, New Font("DejaVu Sans", 14, FontStyle.Bold))
        Ui.Klik(Editor.Button2)
        ' Selecting field 2 and calling SetData directly makes the next text, size and radio
        ' choice apply to the second field, which OpslaanEnOpenen later reads back at index 1.
        Editor.NumericUpDown7.Value = 2
        Editor.SetData()
        Editor.TextBox2.Text = "Trein $nr van $van via $via"
        Editor.NumericUpDown5.Value = 16
        Ui.Klik(Editor.RadioButton2)
        ' 100 becomes the second field's Top; OpslaanEnOpenen checks it on LBL(1).
        Editor.NumericUpDown1.Value = 100
        Editor.TextBox4.Text = "Testontwerp"
        Editor.TextBox5.Text = "Tester"
        ' The .ace path is chosen in the MSTS folder and kept from "trains" on.
        File.WriteAllText(ace, "")
        Ui.KiesBestand(Editor.OpenFileDialog2, ace)
        ' Button10 opens OpenFileDialog2, and after loading TextBox6 is expected to hold
        ' \trains\trainset\GTW_Arriva\ontwerp.ace.
        Ui.Klik(Editor.Button10)
        Editor.TextBox11.Text = "www.ontwerp.example"
        Editor.ComboBox2.SelectedIndex = 0
        Editor.TextBox3.Text = "Utrecht"
        Editor.TextBox10.Text = "1234"
        ' OpenFileDialog1 is reused for the example picture, opened here by Button4 instead of
        ' Button33 or Button1.
        Ui.KiesBestand(Editor.OpenFileDialog1, voorbeeld)
        Ui.Klik(Editor.Button4)
        ' Button7 saves, and exactly two messages are expected: Taal.nieuw from opening and
        ' Taal.succes from saving. Button6 then ends editing, after which callers expect Form1
        ' enabled again; clearing Meldingen lets each caller start counting from nothing.
        Ui.Klik(Editor.Button7)
        Assert.Equal({Taal.nieuw, Taal.succes}, Ui.Meldingen)
        Ui.Klik(Editor.Button6)
        Ui.Meldingen.Clear()
    End Sub

    <Fact>
    Public Sub NieuwOntwerp_OpentEditorEnVoorbeeldMetDeGekozenBitmap()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   Ui.KiesBestand(Editor.OpenFileDialog1, bitmap)
                   Ui.Klik(f.Button33)
                   Assert.Equal({Taal.nieuw}, Ui.Meldingen)
                   Assert.False(f.Enabled)
                   Assert.True(Editor.Visible AndAlso Beeld.Visible)
                   Assert.Equal(New Size(256, 256), Beeld.BackgroundImage.Size)
                   Assert.True(Ui.Wacht(Function() Beeld.lettergrootte(0) = 12, 2000))
                   ' Returns Top, Left, Width and Height of field i, in the order used by the
                   ' expected arrays.
                   Dim veld As Func(Of Integer, Integer()) = Function(i) {Global.Bestemming_GTW.Form6.LBL(i).Top, Global.Bestemming_GTW.Form6.LBL(i).Left, Global.Bestemming_GTW.Form6.LBL(i).Width, Global.Bestemming_GTW.Form6.LBL(i).Height}
                   ' A new bitmap: the width keeps to the room right of the field, the height to the room below it.
                   Editor.NumericUpDown1.Value = 100
                   Ui.KiesBestand(Editor.OpenFileDialog1, bitmap)
                   Ui.Klik(Editor.Button1)
                   ' The maxima are the room left over: 256 − Left 10 = 246 for NumericUpDown3,
                   ' and 256 − Top 100 = 156 for NumericUpDown4.
                   Assert.Equal({100, 10, 241, 50}, veld(0))
                   Assert.Equal({246D, 156D}, {Editor.NumericUpDown3.Maximum, Editor.NumericUpDown4.Maximum})
                   ' Fewer fields move the selection from the second field to the first, which keeps its place.
                   Editor.NumericUpDown6.Value = 2
                   Editor.NumericUpDown7.Value = 2
                   Editor.SetData()
                   Editor.NumericUpDown2.Value = 100
                   Editor.NumericUpDown3.Value = 120
                   Editor.NumericUpDown4.Value = 30
                   ' The values 100, 120 and 30 go to the selected second field; after the drop to
                   ' one field, field 0 must still give the same four numbers.
                   Editor.NumericUpDown6.Value = 1
                   Assert.Equal({100, 10, 241, 50}, veld(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub OpslaanEnOpenen_GeeftElkVeldTerug()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   MaakOntwerp(f)
                   Assert.True(f.Enabled)
                   ' A successful save adds the design's name to Form1's ComboBox1 without a
                   ' restart.
                   Assert.Contains("Testontwerp", f.ComboBox1.Items.Cast(Of String)())
                   Ui.KiesBestand(f.OpenFileDialog2, Path.Combine(PlugIns, "Testontwerp.best"))
                   ' Button34 loads the .best chosen in OpenFileDialog2, and an empty Meldingen
                   ' means loading showed no error box.
                   Ui.Klik(f.Button34)
                   Assert.Empty(Ui.Meldingen)
                   ' The editor stays open a while before the user looks: the sizes it was saved with remain.
                   Ui.Wacht(Function() False, 500)
                   ' The bitmap and example come back as copies in PlugIns named after the design
                   ' (.afb, .exa), not as the PNG paths that were picked.
                   Assert.Equal({"Testontwerp", "Tester", "\trains\trainset\GTW_Arriva\ontwerp.ace", "www.ontwerp.example", "Utrecht", "1234", Map & "\Plug-Ins\Testontwerp.afb", Map & "\Plug-Ins\Testontwerp.exa"},
                                {Editor.TextBox4.Text, Editor.TextBox5.Text, Editor.TextBox6.Text, Editor.TextBox11.Text, Editor.TextBox3.Text, Editor.TextBox10.Text, Editor.TextBox1.Text, Editor.TextBox12.Text})
                   Assert.Equal(0, Editor.ComboBox2.SelectedIndex)
                   Assert.Equal(2D, Editor.NumericUpDown6.Value)
                   Assert.Equal(New Size(100, 50), Editor.PictureBox1.Image.Size)
                   Assert.Equal({"$voorkant", "Trein $nr van $van via $via"}, Beeld.texten.Take(2).ToArray())
                   ' These arrays are indexed by field like texten; Take(2) skips the slots past
                   ' the two fields, and LBL(2) being hidden shows the third field is unused.
                   Assert.Equal({"2", "0"}, Beeld.helder.Take(2).ToArray())
                   Assert.Equal({14, 16}, Beeld.lettergrootte.Take(2).ToArray())
                   Assert.True(Global.Bestemming_GTW.Form6.LBL(0).Font.Bold)
                   Assert.Equal("DejaVu Sans", Global.Bestemming_GTW.Form6.LBL(0).Font.Name)
                   Assert.Equal(100, Global.Bestemming_GTW.Form6.LBL(1).Top)
                   Assert.False(Global.Bestemming_GTW.Form6.LBL(2).Visible)
                   ' The first field is selected: its bold font is named in the caption.
                   Assert.EndsWith(Taal.opmaaks(0), Editor.RadioButton1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub KiezenEnGenereren_VultHetBordMetDeVeldenEnMaaktDeAce()
        File.Delete(ace)
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   MaakOntwerp(f)
                   ' Choosing the design is expected to switch to RadioButton10 and fill the board
                   ' from the saved defaults Utrecht and 1234, together with its link, labels and
                   ' picture.
                   f.ComboBox1.SelectedItem = "Testontwerp"
                   Assert.True(f.RadioButton10.Checked)
                   Assert.Equal({"Utrecht", "1234"}, {f.TextBox1.Text, f.TextBox15.Text})
                   Assert.True(f.LinkLabel8.Visible)
                   Assert.Equal("http://www.ontwerp.example", f.LinkLabel8.Tag)
                   Assert.Equal({True, True, True}, {f.Label58.Visible, f.Label56.Visible, f.Label57.Visible})
                   Assert.NotNull(f.PictureBox2.Image)
                   f.TextBox1.Text = "Amersfoort"
                   f.TextBox15.Text = "4321"
                   f.TextBox14.Text = "Utrecht"
                   f.TextBox13.Text = "Baarn"
                   Ui.Klik(f.Button1)
                   ' Generation fills the placeholders: $voorkant takes TextBox1, and $nr, $van
                   ' and $via take TextBox15, TextBox14 and TextBox13.
                   Assert.Equal({"Amersfoort", "Trein 4321 van Utrecht via Baarn"}, {Global.Bestemming_GTW.Form6.LBL(0).Text, Global.Bestemming_GTW.Form6.LBL(1).Text})
                   ' The board's client size is captured before generation ends, and the written
                   ' .ace must have that size as read by GenereerTests.AceMaat.
                   Dim bord As Size = Beeld.ClientSize
                   Assert.True(Ui.Wacht(Function() f.Label6.Text = Taal.aangemaakt))
                   Assert.Equal(bord, GenereerTests.AceMaat(ace))
                   Assert.True(f.Enabled)
                   ' Without AceIt the design is not made and the window comes back.
                   f.TextBox3.Text = Map
                   Ui.Klik(f.Button1)
                   Assert.True(Ui.Wacht(Function() f.Enabled))
                   Assert.Equal({Taal.aceitniet}, Ui.Meldingen)
               End Sub)
    End Sub

    <Fact>
    Public Sub KiezenMetAlleenNummer_ZetDeWisknopOpDeRegelVanHetNummer()
        Ui.Run(Sub()
                   ' This .best is written by hand with only the text "Trein $nr", giving a design
                   ' in which only the train-number row has content.
                   File.WriteAllText(Path.Combine(PlugIns, "Testontwerp.best"), Hoofd.EncryptString("Savedversion3‡Tester‡0‡‡\trains\trainset\GTW_Arriva\ontwerp.ace‡Utrecht‡Utrecht‡‡‡1234‡True‡Trein $nr‡"))
                   Dim f As Form1 = Start()
                   f.ComboBox1.SelectedItem = "Testontwerp"
                   ' After RadioButton3 and back to RadioButton10, TextBox15, Button38 and
                   ' Button27 must return to the Top values 162, 160 and 188 that choosing the
                   ' design gave.
                   Assert.Equal({162, 160, 188}, {f.TextBox15.Top, f.Button38.Top, f.Button27.Top})
                   Ui.Klik(f.RadioButton3)
                   Ui.Klik(f.RadioButton10)
                   Assert.Equal({162, 160, 188}, {f.TextBox15.Top, f.Button38.Top, f.Button27.Top})
               End Sub)
    End Sub

    <Fact>
    Public Sub OngeldigOntwerp_MeldtOnjuisteBitmapEnOngeldigBestand()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' A design whose bitmap is not square.
                   MaakOntwerp(f)
                   ' Only the saved copy of the bitmap becomes 256×128, so the .best itself still
                   ' reads and loading fails with Taal.nietjuist.
                   Maak(Path.Combine(PlugIns, "Testontwerp.afb"), 256, 128)
                   Ui.KiesBestand(f.OpenFileDialog2, Path.Combine(PlugIns, "Testontwerp.best"))
                   Ui.Klik(f.Button34)
                   ' A .best of another version.
                   File.WriteAllText(Path.Combine(PlugIns, "Testontwerp.best"), f.EncryptString("Savedversion2‡Tester"))
                   Ui.KiesBestand(f.OpenFileDialog2, Path.Combine(PlugIns, "Testontwerp.best"))
                   Ui.Klik(f.Button34)
                   Assert.Equal({Taal.nietjuist, Taal.ongeldigeversie}, Ui.Meldingen)
                   Assert.False(Editor.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub NieuwOntwerp_WeigertBitmapVanVerkeerdFormaatEnOpslaanZonderNaam()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' The non-square bitmap gives Taal.formaat at Button33 and leaves TextBox1
                   ' empty; the first save then fails with Taal.naam because there is no name.
                   Maak(bitmap, 256, 128)
                   Ui.KiesBestand(Editor.OpenFileDialog1, bitmap)
                   Ui.Klik(f.Button33)
                   Ui.Klik(Editor.Button7)
                   ' With name, author and .ace path but no bitmap nothing is written.
                   Editor.TextBox4.Text = "Testontwerp"
                   Editor.TextBox5.Text = "Tester"
                   Editor.TextBox6.Text = "\trains\trainset\GTW_Arriva\ontwerp.ace"
                   Ui.Klik(Editor.Button7)
                   Assert.Equal({Taal.nieuw, Taal.formaat, Taal.naam, Taal.ongeldig}, Ui.Meldingen)
                   Assert.Equal("", Editor.TextBox1.Text)
                   Assert.False(File.Exists(Path.Combine(PlugIns, "Testontwerp.best")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Inzenden_GeeftHetAdresVanDeSiteDoor()
        Ui.Run(Sub()
                   Dim f As Form1 = Start()
                   ' Opening a mail address needs the desktop's opener, which fails here in Process.Start.
                   Dim fout As Exception = Assert.ThrowsAny(Of Exception)(Sub() Ui.Klik(f.Button39))
                   Assert.IsType(Of ComponentModel.Win32Exception)(fout.InnerException)
                   ' The stack trace ties the failure to Button39_Click, so the exception comes
                   ' from the handler itself and not from the reflection in Ui.Klik.
                   Assert.Contains("Button39_Click", fout.InnerException.StackTrace)
               End Sub)
    End Sub
End Class
