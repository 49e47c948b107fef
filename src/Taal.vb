''' <summary>
''' Holds every user-visible string for three interface languages and switches between them. Each of
''' the three public functions writes one language's captions straight onto the controls of the
''' program's forms and refills the module-level message fields that other code reads when it shows
''' a status or error. The fields start as Nothing, so one of the three functions must run before
''' any message field or array is read. Switching means calling another function, and nothing is
''' reset first. A control or field that the newer function does not assign keeps whatever text the
''' earlier call left there.
''' </summary>
Module Taal
    ''' <summary>
    ''' Message texts that NL, EN and DE all assign: an overwrite question, a success notice,
    ''' warnings for a missing author, name or location, and a question before discarding changes
    ''' made since the last save. Each stays Nothing until the first language function runs. Every
    ''' later call replaces it with that language's wording.
    ''' </summary>
    Public overschrijven As String
    Public succes As String
    Public auteur As String
    Public naam As String
    Public locatie As String
    Public wijzigingen As String
    ''' <summary>
    ''' Four style suffixes, each starting with a comma and a space. All three languages list them
    ''' in the same order (bold, italic, underline, strikeout), so a given index names the same
    ''' style whatever language is active. For example, appending entries 0 and 1 to a description
    ''' such as "10pt" gives "10pt, bold, italic" under English.
    ''' </summary>
    Public opmaaks() As String
    ''' <summary>
    ''' Short notices used around images: the word for a transparent background, an invalid-file
    ''' message and a wrong-format message. Each language switch assigns them again.
    ''' </summary>
    Public transparant As String
    Public ongeldig As String
    Public formaat As String
    Public voorkant As String
    Public aangemaakt As String
    ''' <summary>
    ''' Status and failure texts around connecting to a server and checking for updates: connecting,
    ''' connected, no newer version found, and three failure variants. All three failure texts end
    ''' by asking the user to try again later.
    ''' </summary>
    Public verbinden As String
    Public verbonden As String
    Public geenupdate As String
    Public kannietdown As String
    Public kannietverb As String
    Public verbnogm As String
    ''' <summary>
    ''' Reports that the expected program was not found in the chosen folder. It pairs with mstsniet
    ''' for the second folder, while aceitgew and mstsgew confirm that a folder setting changed.
    ''' </summary>
    Public aceitniet As String
    ''' <summary>
    ''' Two pieces rather than one sentence. The first piece ends with an opening quote and the
    ''' second starts with the closing quote, so a font name n placed between them yields a complete
    ''' message. In English it reads: Font "n" doesn't exist, followed by the fallback font that the
    ''' second piece names.
    ''' </summary>
    Public letterverd() As String
    ''' <summary>
    ''' Error texts for opening and reading files: invalid file, read failure, invalid or outdated
    ''' file, missing file, missing data file and incomplete files. They are kept as separate fields
    ''' so each cause can be reported with its own wording.
    ''' </summary>
    Public openen As String
    Public lezen As String
    Public ongeldigeversie As String
    Public bestaatniet As String
    Public datanietg As String
    Public incompleet As String
    Public aceitgew As String
    Public kiesbest As String
    Public besting As String
    Public mstsgew As String
    Public mstsniet As String
    Public databest As String
    ''' <summary>
    ''' Two fixed destination texts, picked by index. Index 0 is for an unknown train number and
    ''' index 1 for no service. In every language the values repeat the captions written into
    ''' Label19 and Label21, and into Label31, Label33 and Label35 for the unknown-number case.
    ''' </summary>
    Public bestemmingen() As String
    Public foutdata As String
    Public opgeslagen As String
    Public bestisopge As String
    ''' <summary>
    ''' Three connecting pieces for a progress line, meant to sit between numbers. Piece 0, a file
    ''' number, piece 1 and a file count give "File 2 of 5" in English. Piece 2 is shaped to follow
    ''' a kilobyte amount and come before a total.
    ''' </summary>
    Public download() As String
    Public foutdown As String
    Public nietgevonden As String
    ''' <summary>
    ''' Five texts picked by index. Index 0 is a yes/no confirmation, 1 and 2 are notices for a
    ''' 64-bit and a 32-bit system, 3 is a success notice, and 4 asks for a reinstall because files
    ''' are missing. All three languages keep this order and length, so index 4 is valid whichever
    ''' function ran last.
    ''' </summary>
    Public direct3d() As String
    Public nietjuist As String
    Public bestisopg As String
    Public ongbest As String
    ''' <summary>
    ''' Texts about the contact link. The voorvoegsel text warns that no prefix was chosen and names
    ''' the default prefix. The voorongeldig and linkongeldig texts reject a bad prefix or a bad
    ''' link.
    ''' </summary>
    Public voorvoegsel As String
    Public voorongeldig As String
    Public linkongeldig As String
    ''' <summary>
    ''' Failure and success notices for fetching the list of additional destinations. They are
    ''' assigned as a pair in every language so that both outcomes always use the same language.
    ''' </summary>
    Public ophalenmislukt As String
    Public ophalengelukt As String
    Public nieuw As String
    ''' <summary>
    ''' Three lines joined with vbNewLine. The last line is a yes/no question about opening the
    ''' manual, so the text reads as a prompt rather than a plain notice.
    ''' </summary>
    Public versie2 As String
    ''' <summary>
    ''' Applies the Dutch texts. It writes captions onto controls of Form1, Form2 and Form4 to Form7
    ''' and refills every message field and array of this module. No return type is declared, so it
    ''' returns True as an Object. It sets properties on controls, so it must run on the thread that
    ''' owns those forms. Running it twice only writes the same values again.
    ''' </summary>
    Public Function NL()
        ' Description is the prompt shown above the folder tree in each folder dialog. The new
        ' text takes effect the next time the dialog is shown, so a language must be applied
        ' before the user browses for a folder.
        Form1.FolderBrowserDialog1.Description = "Geef aan in welke map AceIt geïnstalleerd staat:"
        Form1.FolderBrowserDialog2.Description = "Geef aan op welke locatie MSTS geïnstalleerd staat:"
        Form1.Button1.Text = "Genereer!"
        ' Captions such as "Auto." and "..." are the same in every language. Each function still
        ' writes them, so every button has its caption whichever language runs first.
        Form1.Button10.Text = "Auto."
        Form1.Button11.Text = "<< Leeg"
        Form1.Button12.Text = "<< Leeg"
        Form1.Button13.Text = "Genereer!"
        Form1.Button14.Text = "Genereren..."
        Form1.Button15.Text = "Kies"
        Form1.Button16.Text = "Kies"
        Form1.Button17.Text = "Kies"
        Form1.Button18.Text = "Auto."
        Form1.Button19.Text = "..."
        Form1.Button2.Text = "..."
        Form1.Button20.Text = "..."
        Form1.Button21.Text = "Genereer!"
        Form1.Button22.Text = "Kies"
        Form1.Button23.Text = "Opslaan als nieuw"
        Form1.Button24.Text = "Bijwerken"
        Form1.Button25.Text = "Kies"
        Form1.Button26.Text = "Genereer!"
        Form1.Button27.Text = "Opslaan als favorieten"
        Form1.Button28.Text = "Opslaan"
        Form1.Button3.Text = "<< Leeg"
        Form1.Button4.Text = "<< Leeg"
        Form1.Button5.Text = "Kies"
        Form1.Button6.Text = "Kies"
        Form1.Button7.Text = "Kies"
        Form1.Button8.Text = "Genereer!"
        Form1.Button9.Text = "..."
        ' The checkbox caption says the final destination is written in capitals. Label24 further
        ' down states that front destinations are always put in capitals.
        Form1.CheckBox1.Text = "Eindbestemming in hoofdletters"
        Form1.GroupBox2.Text = "Informatie"
        Form1.GroupBox3.Text = "Informatie"
        Form1.GroupBox4.Text = "Informatie"
        Form1.GroupBox5.Text = "Informatie"
        Form1.Label1.Text = "Variant:"
        Form1.Label10.Text = "Afbeelding: Kees Smit"
        Form1.Label11.Text = "Standaard"
        Form1.Label12.Text = "Overige"
        Form1.Label13.Text = "Speciaal"
        Form1.Label15.Text = "MSTS:"
        Form1.Label16.Text = "Taal:"
        Form1.Label17.Text = "Treinnummer:"
        Form1.Label18.Text = "Traject:"
        Form1.Label19.Text = "Onbekend treinnummer"
        ' The licence text is five sentences joined with vbNewLine, so the label shows each
        ' sentence on its own line. Label44 below carries the first three of the same sentences.
        Form1.Label2.Text = "Dit programma wordt als freeware aangeboden. " & vbNewLine & "Dit programma als share- of payware aanbieden is ten strengste verboden. " & vbNewLine & "Dit programma mag alleen worden verspreid na voorafgaande toestemming! " & vbNewLine & "Dit programma mag niet gewijzigd worden, ook niet voor gebruik met andere software! " & vbNewLine & "Met 'Dit programma' worden het programma, de meegeleverde bestanden en alle andere onderdelen van dit softwarepakket bedoeld!"
        Form1.Label20.Text = "Voorkant:"
        Form1.Label21.Text = "Geen dienst"
        Form1.Label22.Text = "Zijkant:"
        Form1.Label23.Text = "Geen dienst"
        Form1.Label24.Text = "Bestemmingen op de voorkant worden automatisch in hoofdletters gewijzigd."
        Form1.Label25.Text = "Voorkant:"
        Form1.Label26.Text = "Zijkant:"
        Form1.Label27.Text = "Variant:"
        Form1.Label28.Text = "Speciaal"
        Form1.Label29.Text = "Overige"
        Form1.Label3.Text = "Voorkant:"
        Form1.Label30.Text = "Standaard"
        Form1.Label31.Text = "Onbekend treinnummer"
        Form1.Label32.Text = "Zijkant:"
        Form1.Label33.Text = "Onbekend treinnummer"
        Form1.Label34.Text = "Voorkant:"
        Form1.Label35.Text = "Onbekend treinnummer"
        Form1.Label36.Text = "Traject:"
        Form1.Label37.Text = "Treinnummer:"
        Form1.Label38.Text = "MSTS:"
        Form1.Label39.Text = "AceIt:"
        Form1.Label4.Text = "Zijkant:"
        Form1.Label40.Text = "Nieuwe bestemmingen kunnen doorgegeven worden aan"
        Form1.Label41.Text = "Afbeelding: Kees Smit"
        Form1.Label42.Text = "Ontwerp: Piet Bakker"
        Form1.Label43.Text = "Auteur: Jan Visser"
        Form1.Label44.Text = "Dit programma wordt als freeware aangeboden. " & vbNewLine & "Dit programma als share- of payware aanbieden is ten strengste verboden. " & vbNewLine & "Dit programma mag alleen worden verspreid na voorafgaande toestemming!"
        Form1.Label45.Text = "(c) Railsite.example 2010"
        Form1.Label46.Text = "Bestemming"
        Form1.Label47.Text = "Deselecteer de items die je wilt verwijderen en klik op Bijwerken om items te verwijderen!"
        Form1.Label48.Text = "Voorkant:"
        Form1.Label49.Text = "Zijkant:"
        Form1.Label5.Text = "AceIt:"
        ' Two sentences joined with vbNewLine: an instruction to enter a train number, then where
        ' train numbers can be looked up.
        Form1.Label50.Text = "Voer het gewenste treinnummer in om de bestemming hiervan te gebruiken!" & vbNewLine & "Treinnummers zijn te vinden in de digitale spoorboekjes en op Ns.nl in de reisplanner!"
        Form1.Label51.Text = "Geef hier de locatie's van MSTS en AceIt op, gebruik de knop 'Auto.' om de locatie's automatisch te dedecteren of druk op '...' om de locatie handmatig te selecteren. " & vbNewLine & "Indien deze twee locatie's niet (correct) zijn ingevuld, zal dit programma niet werken!"
        Form1.Label7.Text = "Copyright © Railsite.example 2011"
        Form1.Label8.Text = "Auteur: Jan Visser"
        Form1.Label9.Text = "Ontwerp: Piet Bakker"
        ' Setting Text on a LinkLabel changes only the shown caption. These six captions are
        ' identical in all three languages, and nothing here sets where the links lead.
        Form1.LinkLabel1.Text = "www.railsite.example"
        Form1.LinkLabel2.Text = "www.ontwerpstudio.example"
        Form1.LinkLabel3.Text = "addons.railsite.example"
        Form1.LinkLabel4.Text = "Piet Bakker"
        Form1.LinkLabel5.Text = "www.ontwerpstudio.example"
        Form1.LinkLabel6.Text = "www.railsite.example"
        ' The six radio-button captions are the same in all three functions. Writing them anyway
        ' keeps every function self-contained, so any one of them alone gives every control a
        ' caption.
        Form1.RadioButton1.Text = "Arriva Merwedelingelijn"
        Form1.RadioButton2.Text = "Arriva"
        Form1.RadioButton3.Text = "Veolia"
        Form1.RadioButton4.Text = "Arriva"
        Form1.RadioButton5.Text = "Arriva Merwedelingelijn"
        Form1.RadioButton6.Text = "Veolia"
        Form1.StatusStrip1.Text = ""
        Form1.TabPage1.Text = "Bestemming"
        Form1.TabPage10.Text = "Over"
        Form1.TabPage11.Text = "Overzicht"
        Form1.TabPage12.Text = "Eigen bestemmingen"
        Form1.TabPage2.Text = "Instellingen"
        Form1.TabPage3.Text = "Over"
        Form1.TabPage4.Text = "Bestemming: Overzicht"
        Form1.TabPage5.Text = "Treinnummer"
        Form1.TabPage6.Text = "Bestemming"
        Form1.TabPage7.Text = "Bestemming: Overzicht"
        Form1.TabPage8.Text = "Treinnummer"
        Form1.TabPage9.Text = "Instellingen"
        ' Blank in Dutch. In English and German this label holds a notice about the translation,
        ' so switching back to Dutch empties it instead of leaving the foreign notice in place.
        Form1.Label52.Text = ""
        Form1.Button29.Text = "Controleer op updates"
        Form1.CheckBox2.Text = "Automatisch Updaten"
        ' Form4, Form7, Form6, Form2 and Form5 are reached by class name, which goes through their
        ' Visual Basic default instances. Those instances are created on first use, so applying a
        ' language can create these forms before they are ever shown.
        Form4.Text = "Updates downloaden..."
        Form7.Text = "Debug"
        Form7.TabPage18.Text = "Instellingen"
        Form7.TabPage14.Text = "Bestemmingen"
        Form7.TabPage15.Text = "Versie"
        Form7.TabPage16.Text = "Editor openen"
        Form7.TabPage17.Text = "Editor opslaan"
        Form7.Label58.Text = "Bestand met bestemmingen:"
        Form7.Label55.Text = "Versienummer gedownload vanaf server:"
        Form7.Label56.Text = "Het te laden/gedecodeerde tekstbestand om te openen in de editor:"
        Form7.Label57.Text = "Het op te slaan/te coderen bestand om op te slaan in de editor:"
        Form7.CheckBox1.Text = "Monitoring"
        Form7.CheckBox3.Text = "Debug modus inschakelen"
        Form6.Text = "Voorbeeld"
        ' Ends with a space, so anything appended after it stays separated from the word.
        voorkant = "Tekst "
        Form4.Text = "Download update..."
        Form2.Text = "Maak ACE"
        aangemaakt = "Bestemming aangemaakt!"
        aangemaakt = "Bestemming aangemaakt!"
        Form5.Text = "Aangepaste opmaak"
        ' From here on the captions belong to Form5. They cover saving, the bitmap and background
        ' settings, and the position, size, colour, alignment and font of each text box.
        Form5.CheckBox3.Text = "Toon randen"
        Form5.Label28.Text = "Locatie *.ace:"
        Form5.Label25.Text = "Auteur/info::"
        Form5.Label2.Text = "Naam:"
        Form5.Button7.Text = "Opslaan"
        Form5.Button6.Text = "Sluiten"
        Form5.GroupBox1.Text = "Tekstvakken"
        Form5.Label1.Text = "Bitmap:"
        Form5.CheckBox2.Text = "Transparant"
        Form5.Label29.Text = "Achtergrond:"
        Form5.Label30.Text = "Transparant"
        Form5.Label26.Text = "Tekst:"
        Form5.Label4.Text = "Positie links:"
        Form5.RadioButton2.Text = "LCD Style"
        Form5.Label5.Text = "Breedte:"
        Form5.Label10.Text = "Tekstkleur:"
        Form5.Label6.Text = "Hoogte:"
        Form5.Label9.Text = "Uitlijning:"
        Form5.Label12.Text = "Aantal:"
        Form5.Label8.Text = "Lettertype:"
        Form5.Label3.Text = "Positie boven:"
        Form5.Label13.Text = "Huidige:"
        Form5.RadioButton3.Text = "LCD Style Helder"
        formaat = "Gekozen afbeelding heeft niet het juiste formaat!"
        ongeldig = "Ongeldig bestand gekozen!"
        transparant = "Transparant"
        ' An array literal builds a new array on every call and rebinds the field. Code that kept
        ' a reference to the earlier array therefore still sees the previous language's entries.
        ' The same holds for letterverd, bestemmingen, download and direct3d.
        opmaaks = {", vet", ", cursief", ", onderstreept", ", doorgehaald"}
        wijzigingen = "Alle wijzigingen aangebracht na het opslaan gaan verloren, zeker weten?"
        locatie = "Geen geldige locatie ingevuld!"
        naam = "Geen naam ingevuld!"
        auteur = "Geen auteur ingevuld!"
        succes = "Succesvol opgeslagen!"
        overschrijven = "Een plug-in met deze bestandsnaam bestaat al, overschrijven?"
        Form1.Label53.Text = "Versie:"
        Form1.Button30.Text = "Handleiding.pdf"
        Form1.Button31.Text = "Leesmij.txt"
        Form5.Label14.Text = "Contact auteur:"
        Form5.Label21.Text = "Afbeelding:"
        Form5.Button4.Text = "Wijzigen..."
        Form5.Button5.Text = "Verwijder"
        ' Inside a Visual Basic string a doubled quote stands for one quote character, so the
        ' caption shows the option name between single quote marks of the double kind.
        Form5.CheckBox4.Text = "Optie ""Hoofdletters"" standaard aangevinkt"
        Form5.GroupBox2.Text = "Standaardwaarden"
        Form5.Label15.Text = "Voorkant:"
        Form5.Label16.Text = "Zijkant:"
        Form5.Label17.Text = "Van:"
        Form5.Label18.Text = "Via:"
        Form5.Label19.Text = "Nummer:"
        Form5.Label22.Text = "Teksten langer dan"
        Form5.Label23.Text = "tekens"
        Form5.Label24.Text = "pt verkleinen"
        Form5.CheckBox1.Text = "Rand"
        ' The list is cleared before it is filled. Without this, every language switch would
        ' append another nine entries, giving 18 after the second call. Clearing also drops any
        ' current selection. The nine entries fill a 3-by-3 grid row by row, so index = row * 3 +
        ' column. For example, "Rechts midden" is row 1, column 2, which gives index 5.
        Form5.ComboBox1.Items.Clear()
        Form5.ComboBox1.Items.Add("Links boven")
        Form5.ComboBox1.Items.Add("Midden boven")
        Form5.ComboBox1.Items.Add("Rechts boven")
        Form5.ComboBox1.Items.Add("Links midden")
        Form5.ComboBox1.Items.Add("Midden")
        Form5.ComboBox1.Items.Add("Rechts midden")
        Form5.ComboBox1.Items.Add("Links onder")
        Form5.ComboBox1.Items.Add("Midden onder")
        Form5.ComboBox1.Items.Add("Rechts onder")
        ' The prefix inside the message is written literally and is the same in every language.
        ' Only the surrounding sentence is translated.
        voorvoegsel = "Geen voorvoegsel voor contactinformatie gekozen, ""http://"" wordt gebruikt!"
        voorongeldig = "Ongeldig voorvoegsel!"
        linkongeldig = "Ongeldige link!"
        Form1.Label61.Text = "Van:"
        Form1.Label63.Text = "Via:"
        Form1.Label14.Text = "Van:"
        Form1.Label59.Text = "Via:"
        Form1.Label60.Text = "Nummer:"
        Form1.Label57.Text = "Van:"
        Form1.Label56.Text = "Via:"
        Form1.Label58.Text = "Nummer:"
        Form1.Button36.Text = "<< Leeg"
        Form1.Button37.Text = "<< Leeg"
        Form1.Button38.Text = "<< Leeg"
        ' A filter is a series of description|pattern pairs separated by bars. Here there are four
        ' pairs, so FilterIndex 1 to 4 select bmp, gif, jpg and png in that order. Only the
        ' descriptions differ between languages, which keeps each index meaning the same file
        ' type.
        Form1.OpenFileDialog1.Filter = "Bitmap bestand (*.bmp)|*.bmp|GIF bestand (*.gif)|*.gif|JPEG bestand (*.jpg)|*.jpg|PNG bestand (*.png)|*.png"
        Form5.OpenFileDialog1.Filter = "Bitmap bestand (*.bmp)|*.bmp|GIF bestand (*.gif)|*.gif|JPEG bestand (*.jpg)|*.jpg|PNG bestand (*.png)|*.png"
        ' A single pair, so this dialog offers only the one extension. The ACE filter below works
        ' the same way.
        Form1.OpenFileDialog2.Filter = "Bestemming bestand (*.best)|*.best"
        Form5.OpenFileDialog2.Filter = "ACE bestand (*.ace)|*.ace"
        Form1.Label65.Text = "In dit tabblad kunt u ontwerpen voor bestemmingen aanmaken voor andere treinen dan de GTW. Ook kunt u bestaande ontwerpen voor bestemming veranderen, of nieuwe ontwerpen aanmaken op basis van reeds bestaande ontwerpen!"
        Form1.Button33.Text = "Nieuw ontwerp"
        Form1.Button34.Text = "Ontwerp openen"
        Form1.TabPage13.Text = "Ontwerp"
        ' Connection and update texts for Dutch. They mirror the English and German blocks
        ' one-to-one, so every field that a status line may read gets a value.
        verbinden = "Bezig met verbinden..."
        verbonden = "Verbonden!"
        geenupdate = "Geen update gevonden, de nieuwste versie is al geïnstalleerd!"
        kannietdown = "Kon databestand niet downloaden, probeer later opnieuw!"
        kannietverb = "Kon niet verbinden met databestand, probeer later opnieuw!"
        verbnogm = "Kon niet verbinden, probeer later opnieuw!"
        aceitniet = "AceIt niet gevonden op opgegeven locatie!"
        letterverd = {"Lettertype """, """ bestaat niet, Verdana wordt gebruikt!"}
        openen = "Fout bij openen; bestand ongeldig!"
        lezen = "Fout bij inlezen!"
        ongeldigeversie = "Fout bij openen; bestand ongeldig of verouderde versie!"
        bestaatniet = "Fout bij openen; bestand bestaat niet!"
        incompleet = "Fout bij openen; bestanden incompleet!"
        databest = "Nieuw databestand gemaakt"
        aceitgew = "AceIt locatie gewijzigd!"
        kiesbest = "Selecteer een eindbestemming!"
        besting = "Bestemming ingesteld!"
        mstsgew = "MSTS locatie gewijzigd!"
        mstsniet = "MSTS niet gevonden op opgegeven locatie!"
        bestemmingen = {"Onbekend treinnummer", "Geen dienst"}
        foutdata = "Fout bij het lezen van het databestand!"
        opgeslagen = "Opgeslagen bestemmingen bijgewerkt!"
        datanietg = "Databestand niet gevonden!"
        bestisopg = "Bestemming is opgeslagen!"
        download = {"Bestand ", " van ", " kB van "}
        foutdown = "Fout bij downloaden!"
        nietgevonden = "niet gevonden!"
        ' The first element is wrapped in parentheses. That only groups the expression and leaves
        ' the string unchanged.
        direct3d = {("Met deze optie lost u de foutmelding ""Unable to create Direct3D device"" op! Zeker weten?"), "Fix wordt uitgevoerd voor een 64-bits systeem!", "Fix wordt uitgevoerd voor een 32-bits systeem!", "Direct3D gefixt!", "Bestanden incompleet, installeer ""Bestemming GTW"" opnieuw!"}
        nietjuist = "Gekozen afbeelding heeft niet het juiste formaat!"
        ongbest = "Ongeldig bestand gekozen!"
        ophalenmislukt = "Ophalen lijst aanvullende bestemmingen mislukt!"
        ophalengelukt = "Ophalen lijst aanvullende bestemmingen gelukt!"
        Form1.Button30.Text = "Handleiding.pdf"
        Form5.ToolTip1.ToolTipTitle = "Mogelijkheden"
        ' SetToolTip replaces RichTextBox4's previous tooltip text, so the last language applied
        ' wins. The $ tokens are identical in all languages and only the explanation after each =
        ' changes. Each token exists in lower and upper case, and the text says the upper-case
        ' form gives the value in capitals. For example, $VAN stands for the from-destination in
        ' capitals.
        Form5.ToolTip1.SetToolTip(Form5.RichTextBox4, "$voorkant = Tekst voorkant" & vbNewLine & "$VOORKANT = Tekst voorkant in hoofdletters" & vbNewLine & "$zijkant = Tekst zijkant" & vbNewLine & "$ZIJKANT = Tekst zijkant in hoofdletters" & vbNewLine & "$van = Vanaf bestemming" & vbNewLine & "$VAN = Vanaf bestemming in hoofdletters" & vbNewLine & "$via = Via bestemming" & vbNewLine & "$VIA = Via bestemming in hoofdletters" & vbNewLine & "$nr = Treinstelnummer")
        nieuw = "Kies in het volgende venster het bestand wat als basis moet worden gebruikt voor het uiteindelijke *.ace bestand!"
        ' The caption ends in "+", so it reads as a prefix placed in front of a path entered next
        ' to it.
        Form5.Label27.Text = "MSTS map +"
        Form5.Label20.Text = "Ga met je muis op het tekstvak staan om te zien welke variabelen je kunt gebruiken!"
        versie2 = "Welkom bij versie 2.0 van Bestemming GTW!" & vbNewLine & "In versie 2.0 zijn er aan aantal intressante extra opties toegevoegd, om hier goed gebruik van te kunnen maken raden we u aan de vernieuwde handleiding door te lezen!" & vbNewLine & "Wilt u de handleiding nu openen?"
        ' Always returns True; the function has no failure path. An exception thrown while setting
        ' a control property would propagate to the caller instead of producing a return value.
        Return True
    End Function

    ''' <summary>
    ''' Applies the English texts and follows the same pattern as NL. Statements appear in a
    ''' different order, but none reads another's result, so the order does not matter except where
    ''' one property is written twice and the later value stays.
    ''' </summary>
    Public Function EN()
        Form1.FolderBrowserDialog1.Description = "Please select the location of AceIt:"
        Form1.FolderBrowserDialog2.Description = "Please select the location of MSTS:"
        Form1.Button1.Text = "Generate!"
        Form1.Button10.Text = "Auto."
        Form1.Button11.Text = "<< Clear"
        Form1.Button12.Text = "<< Clear"
        Form1.Button13.Text = "Generate!"
        Form1.Button14.Text = "Generating..."
        Form1.Button15.Text = "Choose"
        Form1.Button16.Text = "Choose"
        Form1.Button17.Text = "Choose"
        Form1.Button18.Text = "Auto."
        Form1.Button19.Text = "..."
        Form1.Button2.Text = "..."
        Form1.Button20.Text = "..."
        Form1.Button21.Text = "Generate!"
        Form1.Button22.Text = "Choose"
        Form1.Button23.Text = "Save as New"
        Form1.Button24.Text = "Update"
        Form1.Button25.Text = "Choose"
        Form1.Button26.Text = "Generate!"
        Form1.Button27.Text = "Save as Favourites"
        Form1.Button28.Text = "Save"
        Form1.Button3.Text = "<< Clear"
        Form1.Button4.Text = "<< Clear"
        Form1.Button5.Text = "Choose"
        Form1.Button6.Text = "Choose"
        Form1.Button7.Text = "Choose"
        Form1.Button8.Text = "Generate!"
        Form1.Button9.Text = "..."
        ' Same checkbox as in the Dutch block. The word CAPITALS is written in capitals itself to
        ' show the effect of the option.
        Form1.CheckBox1.Text = "Final destination in CAPITALS"
        Form1.GroupBox2.Text = "Information"
        Form1.GroupBox3.Text = "Information"
        Form1.GroupBox4.Text = "Information"
        Form1.GroupBox5.Text = "Information"
        Form1.Label1.Text = "Variant:"
        Form1.Label10.Text = "Photography by: Kees Smit"
        Form1.Label11.Text = "Standard"
        Form1.Label12.Text = "Other"
        Form1.Label13.Text = "Special"
        Form1.Label15.Text = "MSTS:"
        Form1.Label16.Text = "Lang.:"
        Form1.Label17.Text = "Train number:"
        Form1.Label18.Text = "Route:"
        Form1.Label19.Text = "Unknown train number"
        ' Same five-sentence structure as the Dutch licence label, one sentence per line through
        ' vbNewLine.
        Form1.Label2.Text = "This program is freeware." & vbNewLine & "To offer this program as Share- or Payware, is strictly prohibited!" & vbNewLine & "This program may be distributed, only with the author's permission!" & vbNewLine & "This program must not be changed, or altered, even for use with other Software!" & vbNewLine & "With 'This Program', is meant the Program itself, the supplied files, and all other parts of this Software Pack!"
        Form1.Label20.Text = "Front:"
        Form1.Label21.Text = "Out of Service"
        Form1.Label22.Text = "Side:"
        Form1.Label23.Text = "Out of Service"
        Form1.Label24.Text = "Destinations on the front will be automatic changed in capitals."
        Form1.Label25.Text = "Front:"
        Form1.Label26.Text = "Side:"
        Form1.Label27.Text = "Variant:"
        Form1.Label28.Text = "Special"
        Form1.Label29.Text = "Other"
        Form1.Label3.Text = "Front:"
        Form1.Label30.Text = "Standard"
        Form1.Label31.Text = "Unknown train number"
        Form1.Label32.Text = "Side:"
        Form1.Label33.Text = "Unknown train number"
        Form1.Label34.Text = "Front:"
        Form1.Label35.Text = "Unknown train number"
        Form1.Label36.Text = "Route:"
        Form1.Label37.Text = "Train number:"
        Form1.Label38.Text = "MSTS:"
        Form1.Label39.Text = "AceIt:"
        Form1.Label4.Text = "Side:"
        Form1.Label40.Text = "New destinations could be send to"
        Form1.Label41.Text = "Picture: Kees Smit"
        Form1.Label42.Text = "Desing: Piet Bakker"
        Form1.Label43.Text = "Author: Jan Visser"
        Form1.Label44.Text = "This program is freeware." & vbNewLine & "To offer this program as Share- or Payware, is strictly prohibited!" & vbNewLine & "This program may be distributed, only with the author's permission!"
        Form1.Label45.Text = "(c) Railsite.example 2010"
        Form1.Label46.Text = "Destination"
        Form1.Label47.Text = "Deselect items you want to remove and click on Update to remove items!"
        Form1.Label48.Text = "Front:"
        Form1.Label49.Text = "Side:"
        Form1.Label5.Text = "AceIt:"
        Form1.Label50.Text = "Enter the train number you want to use for the destination!" & vbNewLine & "Train numbers can be found in the Dutch Digital Timetable, and in the Journey Planner on Ns.nl!"
        ' Two parts joined with vbNewLine: how to fill in the two install folders, then a warning
        ' that the program will not work if they are wrong.
        Form1.Label51.Text = "Enter the locations of MSTS and AceIt, use the 'Auto.' button to automatic detect the locations or press '...' to select location manualy" & vbNewLine & "When locations aren't entered (correctly) this program will not work!"
        Form1.Label7.Text = "Copyright © Railsite.example 2011"
        Form1.Label8.Text = "Author: Jan Visser"
        Form1.Label9.Text = "Design by: Piet Bakker"
        Form1.LinkLabel1.Text = "www.railsite.example"
        Form1.LinkLabel2.Text = "www.ontwerpstudio.example"
        Form1.LinkLabel3.Text = "addons.railsite.example"
        Form1.LinkLabel4.Text = "Piet Bakker"
        Form1.LinkLabel5.Text = "www.ontwerpstudio.example"
        Form1.LinkLabel6.Text = "www.railsite.example"
        Form1.RadioButton1.Text = "Arriva Merwedelingelijn"
        Form1.RadioButton2.Text = "Arriva"
        Form1.RadioButton3.Text = "Veolia"
        Form1.RadioButton4.Text = "Arriva"
        Form1.RadioButton5.Text = "Arriva Merwedelingelijn"
        Form1.RadioButton6.Text = "Veolia"
        Form1.StatusStrip1.Text = ""
        Form1.TabPage1.Text = "Destination"
        Form1.TabPage10.Text = "About"
        Form1.TabPage11.Text = "Overview"
        Form1.TabPage12.Text = "Own destination"
        Form1.TabPage2.Text = "Settings"
        Form1.TabPage3.Text = "About"
        Form1.TabPage4.Text = "Destinations: Overview"
        Form1.TabPage5.Text = "Train Number"
        Form1.TabPage6.Text = "Destination"
        Form1.TabPage7.Text = "Destinations: Overview"
        Form1.TabPage8.Text = "Train Number"
        Form1.TabPage9.Text = "Settings"
        ' Holds the translation notice that the Dutch function blanks out. German writes its own
        ' notice to the same label.
        Form1.Label52.Text = "This English translation could contain translation errors, if you find one, please mail me at info@railsite.example!"
        Form1.Button29.Text = "Check for updates"
        Form1.CheckBox2.Text = "Automatic Updates"
        Form4.Text = "Downloading updates..."
        Form7.Text = "Debug"
        Form7.TabPage18.Text = "Settings"
        Form7.TabPage14.Text = "Destinations"
        Form7.TabPage15.Text = "Version"
        Form7.TabPage16.Text = "Editor load"
        Form7.TabPage17.Text = "Editor save"
        Form7.Label58.Text = "File with destinations:"
        Form7.Label55.Text = "Version number downloaded from server:"
        Form7.Label56.Text = "The loaded/decoded file for the editor:"
        Form7.Label57.Text = "The saved/coded file for the editor:"
        Form7.CheckBox1.Text = "Monitoring"
        Form7.CheckBox3.Text = "Switch Debug modus on"
        Form6.Text = "Example"
        ' Same trailing space as the Dutch value, so text appended to it stays separated.
        voorkant = "Text "
        Form4.Text = "Downloading update..."
        Form2.Text = "Create ACE"
        aangemaakt = "Destination created!"
        Form5.Text = "Custom layout"
        Form5.CheckBox3.Text = "Show borders"
        Form5.Label28.Text = "Location *.ace:"
        Form5.Label25.Text = "Author/info:"
        Form5.Label2.Text = "Name:"
        Form5.Button7.Text = "Save"
        Form5.Button6.Text = "Close"
        Form5.GroupBox1.Text = "Text areas"
        Form5.Label1.Text = "Bitmap:"
        Form5.CheckBox2.Text = "Transparent"
        Form5.Label29.Text = "Background:"
        Form5.Label30.Text = "Transparent"
        Form5.Label26.Text = "Text:"
        Form5.Label4.Text = "Position left:"
        Form5.RadioButton2.Text = "LCD Style"
        Form5.Label5.Text = "Width:"
        Form5.Label10.Text = "Text color:"
        Form5.Label6.Text = "Height:"
        Form5.Label9.Text = "Align:"
        Form5.Label12.Text = "Amount:"
        Form5.Label8.Text = "Font:"
        Form5.Label3.Text = "Position top:"
        Form5.Label13.Text = "Actual:"
        Form5.RadioButton3.Text = "LCD Style Bright"
        formaat = "Selected image isn’t the right format!"
        ongeldig = " Invalid file selected!"
        transparant = "Transparent"
        ' English style suffixes in the same bold, italic, underline, strikeout order as the Dutch
        ' array, so an index chosen under Dutch picks the matching style here.
        opmaaks = {", bold", ", italic", ", underlined", ", striked"}
        wijzigingen = "All change after the last save will be lost, are you sure?"
        locatie = "No valid location entered"
        naam = "No name entered!"
        auteur = "No author entered!"
        succes = "Saved successfully!"
        overschrijven = "A plug-in with this filename exist already, overwrite?"
        Form1.Label53.Text = "Version:"
        Form1.Button30.Text = "Manual.pdf"
        Form1.Button31.Text = "Readme.txt"
        Form5.Label14.Text = "Contact author:"
        Form5.Label21.Text = "Image:"
        Form5.Button4.Text = "Change..."
        Form5.Button5.Text = "Delete"
        Form5.CheckBox4.Text = "Check ""Uppercase"" by default"
        Form5.GroupBox2.Text = "Default values"
        Form5.Label15.Text = "Front:"
        Form5.Label16.Text = "Side:"
        Form5.Label17.Text = "From:"
        Form5.Label18.Text = "Via:"
        Form5.Label19.Text = "Number:"
        Form5.Label22.Text = "Text longer than"
        Form5.Label23.Text = "chars."
        Form5.Label24.Text = "pt reduce"
        Form5.CheckBox1.Text = "Border"
        ' Cleared first for the same reason as in NL. The nine positions come in the same
        ' row-by-row order as the Dutch list, so an index chosen under one language names the same
        ' spot under another. Index 4 is the centre in all three.
        Form5.ComboBox1.Items.Clear()
        Form5.ComboBox1.Items.Add("Top left")
        Form5.ComboBox1.Items.Add("Top center")
        Form5.ComboBox1.Items.Add("Top right")
        Form5.ComboBox1.Items.Add("Middle left")
        Form5.ComboBox1.Items.Add("Middle")
        Form5.ComboBox1.Items.Add("Middle right")
        Form5.ComboBox1.Items.Add("Under left")
        Form5.ComboBox1.Items.Add("Under center")
        Form5.ComboBox1.Items.Add("Under right")
        voorvoegsel = "No prefix chosen for contact information, ""http://"" is used!"
        voorongeldig = "Invalid prefix!"
        linkongeldig = "Invalid link!"
        Form1.Label61.Text = "From:"
        Form1.Label63.Text = "Via:"
        Form1.Label14.Text = "From:"
        Form1.Label59.Text = "Via:"
        Form1.Label60.Text = "Number:"
        Form1.Label57.Text = "From:"
        Form1.Label56.Text = "Via:"
        Form1.Label58.Text = "Number:"
        Form1.Button36.Text = "<< Clear"
        Form1.Button37.Text = "<< Clear"
        Form1.Button38.Text = "<< Clear"
        verbinden = "Connecting..."
        verbonden = "Connected!"
        geenupdate = "No update found, last version already installed!"
        kannietdown = "Can't downloaden database, please try later!"
        kannietverb = "Can't connect with database, please try later!"
        verbnogm = "Can't connect, please try later!"
        aceitniet = "AceIt not found at specified location!"
        ' English pair for the missing-font message. The font name goes between the two pieces,
        ' and the closing quote starts the second piece.
        letterverd = {"Font """, """ doesn't exist, Verdana is used!"}
        openen = "Error by opening: Invalid file selected!"
        lezen = "Error reading!"
        ongeldigeversie = "Error by opening: Invalid or outdated file selected!"
        bestaatniet = "Error by opening: file not exist!"
        incompleet = "Error by opening: incomplete files!"
        databest = "Newdatabase created"
        aceitgew = "AceIt location updated"
        kiesbest = "Choose a final destination!"
        besting = "Destination updated!"
        Form1.Button30.Text = "Manual.pdf"
        mstsgew = "MSTS location updated"
        mstsniet = "MSTS not found at specified location!"
        bestemmingen = {"Unknown train number", "No service"}
        foutdata = "Error by reading data file!"
        opgeslagen = "Saved destinations updated"
        datanietg = "Database not found!"
        bestisopg = "Destination saved!"
        ' English progress pieces. Joining "120", piece 2 and "480" gives "120 kB of 480".
        download = {"File ", " of ", " kB of "}
        foutdown = "Error while downloading!"
        nietgevonden = "not found!"
        ' English texts in the same five-entry order as the Dutch array: confirmation, 64-bit
        ' notice, 32-bit notice, success, reinstall request.
        direct3d = {"With this you fix the error ""Unable to create Direct3D device"", are you sure?", "Fix for 64-bits applied!", "Fix for 32-bits applied!", "Direct3D fixed!", "File's incomplete, please reinstall ""Bestemming GTW""!"}
        nietjuist = "Selected image hasn't a correct size!"
        ongbest = "Invalid file selected!"
        Form1.Label65.Text = "In this tab, you can create designs for destinations for trains, other than the GTW. Also, you can change the existing designs for destinations, or you can create new one's based on the existing designs!"
        Form1.Button33.Text = "New design"
        Form1.Button34.Text = "Open design"
        Form1.TabPage13.Text = "Design"
        ' English filter descriptions. The patterns after each bar are unchanged, so each
        ' FilterIndex keeps selecting the same file type as under Dutch or German.
        Form1.OpenFileDialog1.Filter = "Bitmap file (*.bmp)|*.bmp|GIF file (*.gif)|*.gif|JPEG file (*.jpg)|*.jpg|PNG file (*.png)|*.png"
        Form5.OpenFileDialog1.Filter = "Bitmap file (*.bmp)|*.bmp|GIF file (*.gif)|*.gif|JPEG file (*.jpg)|*.jpg|PNG file (*.png)|*.png"
        Form1.OpenFileDialog2.Filter = "Destination file (*.best)|*.best"
        Form5.OpenFileDialog2.Filter = "ACE file (*.ace)|*.ace"
        ophalenmislukt = "Loading list with Add-on destination desings failed!"
        ophalengelukt = "List with Add-on destination desings loaded!"
        Form5.ToolTip1.ToolTipTitle = "Options"
        ' English explanations for the same nine $ tokens. The tokens themselves stay in their
        ' original spelling because they are what the user types into RichTextBox4.
        Form5.ToolTip1.SetToolTip(Form5.RichTextBox4, "$voorkant = Text front" & vbNewLine & "$VOORKANT = Text front in captions" & vbNewLine & "$zijkant = Text side" & vbNewLine & "$ZIJKANT = Text side in captions" & vbNewLine & "$van = From destination" & vbNewLine & "$VAN = From destination in captions" & vbNewLine & "$via = Via destination" & vbNewLine & "$VIA = Via destination in captions" & vbNewLine & "$nr = Railcar Number")
        ' Announces the next dialog, which asks for the file used as the base of the generated
        ' .ace file.
        nieuw = "Choose in next dialog the file that must be used as base for the *.ace file!"
        Form5.Label20.Text = "Mouse-over the textbox to see wich variables you can use!"
        Form5.Label27.Text = "MSTS dir +"
        ' English welcome text, three lines, ending in the yes/no question about opening the
        ' manual.
        versie2 = "Welcom by version 2.0 of Bestemming GTW!" & vbNewLine & "In version 2.0 there are added a few nice extra options, to use these options we recommend to read the manual." & vbNewLine & "Do you want to read the manual now?"
        ' Returns True unconditionally, like NL and DE.
        Return True
    End Function

    ''' <summary>
    ''' Applies the German texts with the same pattern as NL and EN. Fields and controls it writes
    ''' take German values, and anything it leaves untouched keeps the value from whichever language
    ''' function ran before.
    ''' </summary>
    Public Function DE()
        Form1.FolderBrowserDialog1.Description = "Wählen Sie der Ordner vom AceIt:"
        Form1.FolderBrowserDialog2.Description = "Wählen Sie der Ordner vom MSTS:"
        Form1.Button1.Text = "Generier!"
        Form1.Button10.Text = "Auto."
        Form1.Button11.Text = "<< Klar"
        Form1.Button12.Text = "<< Klar"
        Form1.Button13.Text = "Generier!"
        Form1.Button14.Text = "Generieren..."
        Form1.Button15.Text = "Wählen"
        Form1.Button16.Text = "Wählen"
        Form1.Button17.Text = "Wählen"
        Form1.Button18.Text = "Auto."
        Form1.Button19.Text = "..."
        Form1.Button2.Text = "..."
        Form1.Button20.Text = "..."
        Form1.Button21.Text = "Generier!"
        Form1.Button22.Text = "Wählen"
        Form1.Button23.Text = "Speichern als neue"
        Form1.Button24.Text = "Aktualisieren"
        Form1.Button25.Text = "Wählen"
        Form1.Button26.Text = "Generier!"
        Form1.Button27.Text = "Speichern unter Favoriten"
        Form1.Button28.Text = "Speichern"
        Form1.Button3.Text = "<< Leer"
        Form1.Button4.Text = "<< Leer"
        Form1.Button5.Text = "Wählen"
        Form1.Button6.Text = "Wählen"
        Form1.Button7.Text = "Wählen"
        Form1.Button8.Text = "Generier!"
        Form1.Button9.Text = "..."
        Form1.CheckBox1.Text = "Ziel im Großbuchstaben"
        Form1.GroupBox2.Text = "Information"
        Form1.GroupBox3.Text = "Information"
        Form1.GroupBox4.Text = "Information"
        Form1.GroupBox5.Text = "Information"
        Form1.Label1.Text = "Variante:"
        Form1.Label10.Text = "Bild: Kees Smit"
        Form1.Label11.Text = "Standard"
        Form1.Label12.Text = "Übrigen"
        Form1.Label13.Text = "Speziell"
        Form1.Label15.Text = "MSTS:"
        Form1.Label16.Text = "Sprache:"
        Form1.Label17.Text = "Zug Nr.:"
        Form1.Label18.Text = "Strecke:"
        Form1.Label19.Text = "Unbekannt Zugnummer"
        ' German licence text, again five sentences joined with vbNewLine.
        Form1.Label2.Text = "Dieses Programm wird als Freeware angeboten." & vbNewLine & "Dieses Programm als share- of payware anzubieten ist strengstens untersagt." & vbNewLine & "Dieses Programm kann nur mit vorheriger Genehmigung angeboten werden! " & vbNewLine & "Dieses Programm darf nicht verändert werden, auch nicht für die Verwendung mit einem anderen Programm!" & vbNewLine & "'Dieses Programm' bezeichnet alle enthaltenen Dateien und Komponenten der Software!"
        Form1.Label20.Text = "Front:"
        Form1.Label21.Text = "Kein Service"
        Form1.Label22.Text = "Seite:"
        Form1.Label23.Text = "Kein Service"
        Form1.Label24.Text = "Reiseziele auf der Vorderseite werden automatisch in Großbuchstaben geändert."
        Form1.Label25.Text = "Front:"
        Form1.Label26.Text = "Seite:"
        Form1.Label27.Text = "Variante:"
        Form1.Label28.Text = "Speziell"
        Form1.Label29.Text = "Übrigen"
        Form1.Label3.Text = "Front:"
        Form1.Label30.Text = "Standard"
        Form1.Label31.Text = "Unbekannt Zugnummer"
        Form1.Label32.Text = "Seite:"
        Form1.Label33.Text = "Unbekannt Zugnummer"
        Form1.Label34.Text = "Front:"
        Form1.Label35.Text = "Unbekannt Zugnummer"
        Form1.Label36.Text = "Strecke:"
        Form1.Label37.Text = "Zugnummer:"
        Form1.Label38.Text = "MSTS:"
        Form1.Label39.Text = "AceIt:"
        Form1.Label4.Text = "Seite:"
        Form1.Label40.Text = "Neue Ziele können übergeben werden an"
        Form1.Label41.Text = "Bild: Kees Smit"
        Form1.Label42.Text = "Desing: Piet Bakker"
        Form1.Label43.Text = "Autor: Jan Visser"
        Form1.Label44.Text = "Dieses Programm wird als Freeware angeboten." & vbNewLine & "Dieses Programm als share- of payware anzubieten ist strengstens untersagt." & vbNewLine & "Dieses Programm kann nur mit vorheriger Genehmigung angeboten werden! "
        Form1.Label45.Text = "(c) Railsite.example 2010"
        Form1.Label46.Text = "Ziel"
        Form1.Label47.Text = "Deaktivieren Sie die Artikel die Sie löschen möchten und klicken Sie auf Update um Elemente zu löschen!"
        Form1.Label48.Text = "Front:"
        Form1.Label49.Text = "Seite:"
        Form1.Label5.Text = "AceIt:"
        Form1.Button30.Text = "Anleitung.pdf"
        Form1.Label50.Text = "Geben Sie die gewünschte Zugnummer ein!" & vbNewLine & "Zugnummern können Sie aus dem niederländische digitalem Fahrplan Entnehmen oder direkt aus dem Onlinefahrplan auf NS.nl!"
        Form1.Label51.Text = "Geben Sie den Speicherort vom MSTS und AceIt ein, Verwenden Sie die Taste 'Auto.' um die Standorte automatisch zu dedecteren oder drücken Sie '...' um den Standort manuell zu selektieren" & vbNewLine & "Wenn diese beiden Pfade nicht korrekt sind, wird das Programm nicht korrekt funktionieren!"
        Form1.Label7.Text = "Copyright © Railsite.example 2011"
        Form1.Label8.Text = "Autor: Jan Visser"
        Form1.Label9.Text = "Desing: Piet Bakker"
        Form1.LinkLabel1.Text = "www.railsite.example"
        Form1.LinkLabel2.Text = "www.ontwerpstudio.example"
        Form1.LinkLabel3.Text = "addons.railsite.example"
        Form1.LinkLabel4.Text = "Piet Bakker"
        Form1.LinkLabel5.Text = "www.ontwerpstudio.example"
        Form1.LinkLabel6.Text = "www.railsite.example"
        Form1.RadioButton1.Text = "Arriva Merwedelingelijn"
        Form1.RadioButton2.Text = "Arriva"
        Form1.RadioButton3.Text = "Veolia"
        Form1.RadioButton4.Text = "Arriva"
        Form1.RadioButton5.Text = "Arriva Merwedelingelijn"
        Form1.RadioButton6.Text = "Veolia"
        Form1.StatusStrip1.Text = ""
        Form1.TabPage1.Text = "Ziel"
        Form1.TabPage10.Text = "Über"
        Form1.TabPage11.Text = "Übersicht"
        Form1.TabPage12.Text = "Eigene Ziele"
        Form1.TabPage2.Text = "Einstellungen"
        Form1.TabPage3.Text = "Über"
        Form1.TabPage4.Text = "Ziele: Übersicht"
        Form1.TabPage5.Text = "Zugnummer"
        Form1.TabPage6.Text = "Ziel"
        Form1.TabPage7.Text = "Ziele: Übersicht"
        Form1.TabPage8.Text = "Zugnummer"
        Form1.TabPage9.Text = "Einstellungen"
        ' German counterpart of the translation notice that EN writes here and that NL clears.
        Form1.Label52.Text = "Diese deutsche Übersetzung kann Übersetzungsfehler enthalten, Wenn Sie ein Fehler sehen, bitte senden Sie mir eine E-mail an info@railsite.example!"
        Form1.Button29.Text = "Check auf Updates"
        Form1.CheckBox2.Text = "Automatische Updates"
        Form4.Text = "Dateien Downloaden..."
        Form7.Text = "Debug"
        Form7.TabPage18.Text = "Einstellungen"
        Form7.TabPage14.Text = "Ziele"
        Form7.TabPage15.Text = "Version"
        Form7.TabPage16.Text = "Editor laden"
        Form7.TabPage17.Text = "Editor speichern"
        Form7.Label58.Text = "Datei mit ziele:"
        Form7.Label55.Text = "Versionsnummer vom Server heruntergeladen:"
        Form7.Label56.Text = "Die im Editor zu laden/decodieren Text:"
        Form7.Label57.Text = "Die im Editor zu speichern/codieren Text:"
        Form7.CheckBox1.Text = "Monitoring"
        Form7.CheckBox3.Text = "Debug Mode einschalten"
        Form6.Text = "Beispiel"
        voorkant = "Text "
        Form4.Text = "Update herunterladen..."
        Form2.Text = "Erstell ACE"
        aangemaakt = "Ziel angemacht!"
        Form5.Text = "Benutzerdefinierte Format"
        Form5.CheckBox3.Text = "Kanten zeigen"
        Form5.Label28.Text = "Speicherort *.ace:"
        Form5.Label25.Text = "Autor/info:"
        Form5.Label2.Text = "Nähme:"
        Form5.Button7.Text = "Speichern"
        Form5.Button6.Text = "Schließen"
        Form5.GroupBox1.Text = "Textfelder"
        Form5.Label1.Text = "Bitmap:"
        Form5.CheckBox2.Text = "Transparent"
        Form5.Label29.Text = "Hintergrund:"
        Form5.Label30.Text = "Transparent"
        Form5.Label26.Text = "Text:"
        Form5.Label4.Text = "Position Links:"
        Form5.RadioButton2.Text = "LCD Style"
        Form5.Label5.Text = "Breite:"
        Form5.Label10.Text = "Textfarbe:"
        Form5.Label6.Text = "Höhe:"
        Form5.Label9.Text = "Ausrichtung:"
        Form5.Label12.Text = "Anzahl:"
        Form5.Label8.Text = "Schriftart:"
        Form5.Label3.Text = "Position Oben:"
        Form5.Label13.Text = "Aktuelle:"
        Form5.RadioButton3.Text = "LCD Style Klar"
        formaat = "Ausgewählte Bild ist nicht das richtige Format!"
        ongeldig = " Ungültige Datei ausgewählt!"
        transparant = "Transparent"
        ' German style suffixes in the same four-entry order as the other languages.
        opmaaks = {", fett", ", kursive", ", betont", ", gekreuzten"}
        wijzigingen = "Alle Änderungen nach dem Speichern gehen verloren, sind sie sicher?"
        locatie = "Kein gültiger Speicherort eingegeben!"
        naam = "Kein Nähme eingegeben!"
        auteur = "Keine Autor eigegeben!"
        succes = "Erfolgreich gespeichert!"
        overschrijven = "Ein Plug-In mit dieser Dateiname ist bereits vorhanden, überschreiben?"
        Form1.Label53.Text = "Version:"
        ' The German captions name the same documents as English but add a note in parentheses
        ' that they are in English.
        Form1.Button30.Text = "Manual.pdf (Englisch)"
        Form1.Button31.Text = "Readme.txt (Englisch)"
        Form5.Label14.Text = "Kontakt Autor:"
        Form5.Label21.Text = "Bild:"
        Form5.Button4.Text = "Ändern..."
        Form5.Button5.Text = "Entfernen"
        Form5.CheckBox4.Text = "Option ""Großbuchstabe"" standardmäßig ausgewählt"
        Form5.GroupBox2.Text = "Default-Werte"
        Form5.Label15.Text = "Vorne:"
        Form5.Label16.Text = "Seite:"
        Form5.Label17.Text = "Von:"
        Form5.Label18.Text = "Über:"
        Form5.Label19.Text = "Nummer:"
        Form5.Label22.Text = "Texte mit mehr als"
        Form5.Label23.Text = "Zeichen"
        Form5.Label24.Text = "pt reduzieren"
        Form5.CheckBox1.Text = "Kant"
        ' Cleared and refilled exactly as in NL and EN. Each language switch therefore leaves nine
        ' entries, and index 8 is bottom right in every language.
        Form5.ComboBox1.Items.Clear()
        Form5.ComboBox1.Items.Add("Links Oben")
        Form5.ComboBox1.Items.Add("Mitte Oben")
        Form5.ComboBox1.Items.Add("Rechts Oben")
        Form5.ComboBox1.Items.Add("Links Mitte")
        Form5.ComboBox1.Items.Add("Mitte")
        Form5.ComboBox1.Items.Add("Rechts Mitte")
        Form5.ComboBox1.Items.Add("Links Unter")
        Form5.ComboBox1.Items.Add("Mitte Unter")
        Form5.ComboBox1.Items.Add("Rechts Unter")
        Form1.Label65.Text = "In diesem Fenster können Sie Zugzielanzeigen für anderer Züge als dem GTW erstellen. Sie können auch bestehende Anzeigen bearbeiten oder neue Anzeigen auf Basis der alten Anzeigen erstellen!"
        Form1.Button33.Text = "Neues Design"
        Form1.Button34.Text = "Öffnen Design"
        Form1.TabPage13.Text = "Design"
        ' German prefix warning. The literal prefix is kept unchanged inside the sentence, as in
        ' the other languages.
        voorvoegsel = "Ohne Vorwahl für Kontaktinformationen gewählt, ""http://"" ist verwendet!"
        voorongeldig = "Ungültige Vorwahl!"
        linkongeldig = "Ungültige Link!"
        Form1.Label61.Text = "Von:"
        Form1.Label63.Text = "Über:"
        Form1.Label14.Text = "Von:"
        Form1.Label59.Text = "Über:"
        Form1.Label60.Text = "Nummer:"
        Form1.Label57.Text = "Von:"
        Form1.Label56.Text = "Über:"
        Form1.Label58.Text = "Nummer:"
        ' German filter descriptions with the same four patterns in the same order, so FilterIndex
        ' meanings stay identical.
        Form1.OpenFileDialog1.Filter = "Bitmap Datei (*.bmp)|*.bmp|GIF Datei (*.gif)|*.gif|JPEG Datei (*.jpg)|*.jpg|PNG Datei (*.png)|*.png"
        Form5.OpenFileDialog1.Filter = "Bitmap Datei (*.bmp)|*.bmp|GIF Datei (*.gif)|*.gif|JPEG Datei (*.jpg)|*.jpg|PNG Datei (*.png)|*.png"
        Form1.OpenFileDialog2.Filter = "Ziele Datei (*.best)|*.best"
        Form5.OpenFileDialog2.Filter = "ACE Datei (*.ace)|*.ace"
        Form1.Button36.Text = "<< Leer"
        Form1.Button37.Text = "<< Leer"
        Form1.Button38.Text = "<< Leer"
        verbinden = "Verbinden..."
        verbonden = "Verbunden!"
        geenupdate = "Keine Aktualisierung gefunden, die neueste Version ist bereits installiert!"
        kannietdown = "Kann Datenbank nicht Downloaden, bitte versuchen Sie es später nochmals!"
        kannietverb = "Kann nicht Verbinden mit Datenbank, bitte versuchen Sie es später nochmals!"
        verbnogm = "Kann nicht Verbinden, bitte versuchen Sie es später nochmals!"
        aceitniet = "AceIt nicht gefunden auf der angegebenen Speicherort!"
        ' German pair for the missing-font message. The font name is placed between the two
        ' pieces, the same as in the other languages.
        letterverd = {"Schriftart """, """ nicht vorhanden, Verdana ist verwendet!"}
        openen = "Fehler beim Öffnen; Datei ist ungültig!"
        lezen = "Fehler beim Lesen!"
        ongeldigeversie = "Fehler beim Öffnen; Datei ist ungültig oder veraltete!"
        bestaatniet = "Fehler beim Öffnen, Datei existiert nicht!"
        incompleet = "Fehler beim Öffnen, unvollständige Dateien!"
        databest = "Neue Datenbank erstellte"
        aceitgew = "AceIt loaction geandert"
        kiesbest = "Whälen Sie bitte ein Ziel!"
        besting = "Ziel geandert"
        mstsgew = "MSTS loaction geandert"
        mstsniet = "MSTS nicht gefunden auf der angegebenen Speicherort!"
        ' German fixed destinations. Index 0 repeats the Label19 caption and index 1 the Label21
        ' caption.
        bestemmingen = {"Unbekannt Zugnummer", "Kein Service"}
        foutdata = "Fehler bei lessen aus der Datenbank!"
        opgeslagen = "Gespeicherte Ziele aktualisiert"
        datanietg = "Datenbank nicht gefunden!"
        bestisopg = "Ziel gespeichert!"
        ' German progress pieces in the same three positions as the English ones, so the same
        ' numbers slot into the same gaps.
        download = {"Datei ", " von ", " kB von "}
        foutdown = "Fehler beim Herunterladen!"
        nietgevonden = "nicht gefunden!"
        ' German texts in the same five-entry order, so a caller reading index 0 still gets the
        ' confirmation question.
        direct3d = {"Diese Option behebt die Fehlermeldung ""Unable to create Direct3D device""! Sind Sie sicher?", "Fix für eine 64-Bit System ausgeführen!", "Fix für eine 32-Bit System ausgeführen!", "Direct3D behebt!", "Unvollständige Datei, bitte ""Bestemming GTW"" neu installieren!"}
        nietjuist = "Ausgewählte Bild hat nicht die richtige Größe!"
        ongbest = "Ungültige Datei ausgewählte!"
        ophalenmislukt = "Konnte Liste der zusätzlichen Destinationen nicht abrufen!"
        ophalengelukt = "Abrufen von Liste mit zusätzlichen Destinationen abgeschlossen!"
        Form5.ToolTip1.ToolTipTitle = "Optionen"
        ' German explanations for the nine $ tokens. Because SetToolTip replaces the earlier text,
        ' this overwrites any English or Dutch tooltip on RichTextBox4.
        Form5.ToolTip1.SetToolTip(Form5.RichTextBox4, "$voorkant = Text Vorne" & vbNewLine & "$VOORKANT = Text Vorne in Großbuchstaben" & vbNewLine & "$zijkant = Text Seite" & vbNewLine & "$ZIJKANT = Text Seite in Großbuchstaben" & vbNewLine & "$van = Von Ziel" & vbNewLine & "$VAN = Von Ziel in Großbuchstaben" & vbNewLine & "$via = Über Ziel" & vbNewLine & "$VIA = Über Ziel in Großbuchstaben" & vbNewLine & "$nr = Triebwagen Nummer")
        nieuw = "Im nächsten Fenster wählen Sie die Datei, die für die *.ace Datei bilden sollte!"
        Form5.Label27.Text = "MSTS Ordner +"
        Form5.Label20.Text = "Ziehen Sie die Maus auf den Text, um zu sehen welche Variablen Sie nutzen können!"
        ' German welcome text, three lines joined with vbNewLine, ending in the question about
        ' reading the manual now.
        versie2 = "Willkommen bei Version 2.0 von Bestemming GTW!" & vbNewLine & "In der version 2.0 gibt sind ein paar nette Extras Optionen hinzugefügt, um diese Optionen zu nutzen empfehlen wir das Handbuch zu lesen." & vbNewLine & "Wollen Sie das Handbuch jetzt lesen?"
        ' Always returns True. Nothing in this function reports partial failure.
        Return True
    End Function
End Module
