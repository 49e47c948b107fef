Imports System.IO
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Label67 As System.Windows.Forms.Label

    <DllImport("Gdi32.dll", EntryPoint:="AddFontMemResourceEx", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function AddFontMemResourceEx(pbFont As IntPtr, cbFont As Integer, pdv As Integer, ByRef pcFonts As Integer) As IntPtr
    End Function

    Public Function GetFont(FontResource() As String) As Drawing.Text.PrivateFontCollection
        '---------------------------------------------------
        'Pre:       String() ; Array met Font Resource.
        'Post:      PrivateFontCollection: De ge-embedde font.
        'Purpose:   Laad een ge-embedde font.
        'Note:      Om met de private font binnen een designer te kunnen werken moet men formulieren die gebruik maken van de private font eerst toevoegen. Vervolgens kan men pas de Form1.Designer.vb file openen en daar de Me.Font eigenschap van het formulier aanpassen.
        '---------------------------------------------------
        Dim RootNamespace As String = "Bestemming_GTW"
        Dim IoFontData As IO.Stream
        Dim Ctr As Integer
        Dim PrivateFonts As New Drawing.Text.PrivateFontCollection
        '-------------
        For Ctr = 0 To FontResource.GetUpperBound(0)
            IoFontData = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(RootNamespace & "." & FontResource(Ctr))
            Dim BytesFontData(IoFontData.Length - 1) As Byte
            IoFontData.Read(BytesFontData, 0, CInt(IoFontData.Length))
            IoFontData.Close()
            Dim UnManagedHandle As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(Byte)) * BytesFontData.Length)
            Marshal.Copy(BytesFontData, 0, UnManagedHandle, BytesFontData.Length)

            PrivateFonts.AddMemoryFont(UnManagedHandle, BytesFontData.Length)

            Dim IFontCount As Integer = 1
            AddFontMemResourceEx(UnManagedHandle, BytesFontData.Length, 0, IFontCount)
            ' The collection reads its fonts from this memory while it is used, so it is freed
            ' only when the form goes.
            AddHandler Disposed, Sub() Marshal.FreeHGlobal(UnManagedHandle)
        Next

        '-------------------------------------
        Return PrivateFonts

    End Function

#Region "Encryptie en decryptie"
    'Waarschuwing, verander deze keys beslist. Raadpleeg de MSDN website voor meer informatie over symmetrische encryptie.
    '--------------------------------
    'http://msdn.microsoft.com/en-us/library/system.security.cryptography.symmetricalgorithm%28v=vs.110%29.aspx
    '--------------------------------

    'Dit wordt gebruikt om de begin bytes toe te voegen bij het encrypteren.
    Private IV() As Byte = {83, 201, 17, 142, 66, 9, 230, 115}

    'Dit wordt gebruikt voor het encrypteren/decrypteren, als deze verkeerd zijn, dan wordt de plaintext niet juist ontcijferd.
    Private EncryptionKey() As Byte = {27, 190, 64, 213, 5, 148, 99, 241, 36, 172, 80, 17, 222, 131, 58, 9, 187, 70, 244, 103, 46, 159, 12, 205}

    Public Function EncryptString(ByVal Input As String) As String

        Dim ByteInput() As Byte = System.Text.Encoding.UTF8.GetBytes(Input)
        Dim TripleDESProvider As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider

        TripleDESProvider.Key = EncryptionKey
        TripleDESProvider.IV = IV


        Return Convert.ToBase64String(TripleDESProvider.CreateEncryptor().TransformFinalBlock(ByteInput, 0, ByteInput.Length))

    End Function


    Public Function DecryptString(ByVal Input As String) As String

        Dim ByteInput() As Byte = Convert.FromBase64String(Input)
        Dim TripleDESProvider As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider

        TripleDESProvider.Key = EncryptionKey
        TripleDESProvider.IV = IV

        Return System.Text.Encoding.UTF8.GetString(TripleDESProvider.CreateDecryptor().TransformFinalBlock(ByteInput, 0, ByteInput.Length))

    End Function

#End Region

    Public Function GetFileContents(ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As String

        Dim strContents As String
        Dim objReader As StreamReader

        Try
            objReader = New StreamReader(FullPath)
            strContents = objReader.ReadToEnd()
            objReader.Close()

            Return strContents
        Catch Ex As Exception
            ErrInfo = Ex.Message
            Return True
        End Try

    End Function
End Class
