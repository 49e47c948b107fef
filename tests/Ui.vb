Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program itself does: the
''' default instances (Form1, Form5, ...) belong to the thread that made them. Modal message boxes
''' are answered with OK and their texts kept in Meldingen; other modal forms go to Dialoog.
''' </summary>
Public NotInheritable Class Ui
    Public Shared ReadOnly Meldingen As New List(Of String)
    Public Shared Dialoog As Action(Of Form)
    Private Shared bode As Control

    Private Shared Sub Begin()
        If bode IsNot Nothing Then Return
        Dim gereed As New ManualResetEvent(False)
        Dim draad As New Thread(Sub()
                                    bode = New Control()
                                    Dim handvat As IntPtr = bode.Handle
                                    Dim kijker As New Windows.Forms.Timer With {.Interval = 100}
                                    AddHandler kijker.Tick, AddressOf Kijk
                                    kijker.Start()
                                    gereed.Set()
                                    Application.Run()
                                End Sub)
        draad.IsBackground = True
        draad.SetApartmentState(ApartmentState.STA)
        draad.Start()
        gereed.WaitOne()
        ' At the runner's exit the windows are closed and the message loop ends on its own thread,
        ' so that Mono does not abort the thread in the middle of painting.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            bode.BeginInvoke(Sub()
                                                                                 For Each venster As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                                                     venster.Dispose()
                                                                                 Next
                                                                                 Application.ExitThread()
                                                                             End Sub)
                                                            draad.Join(10000)
                                                        End Sub
    End Sub

    ''' <summary>Runs the action on the forms' thread, with no dialog answers left from before, and passes on what it throws.</summary>
    Public Shared Sub Run(ByVal actie As Action)
        Dim fout As Exception = Nothing
        Meldingen.Clear()
        Dialoog = Nothing
        Begin()
        bode.Invoke(Sub()
                        Try
                            actie()
                        Catch ex As Exception
                            fout = ex
                        End Try
                    End Sub)
        If fout IsNot Nothing Then Throw New Exception(fout.ToString(), fout)
    End Sub

    ''' <summary>Lets the forms' messages and timers run until the condition holds or time is up.</summary>
    Public Shared Function Wacht(ByVal voorwaarde As Func(Of Boolean), Optional ByVal ms As Integer = 15000) As Boolean
        Dim eind As Date = Date.Now.AddMilliseconds(ms)
        While Not voorwaarde() AndAlso Date.Now < eind
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return voorwaarde()
    End Function

    ''' <summary>Clicks a control as the user would, also on a tab page that is not in front.</summary>
    Public Shared Sub Klik(ByVal knop As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(knop, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next modal dialog as the user does: in the file dialog, types the file's name and presses Open.</summary>
    Public Shared Sub KiesBestand(ByVal bestandskeuze As FileDialog, ByVal pad As String)
        ' Mono's file dialog opens in its last folder, else on the desktop, and stops at Open with a message when that folder is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Dialoog = Sub(venster)
                      CType(Veld(bestandskeuze, "fileNameComboBox"), ComboBox).Text = pad
                      Klik(CType(Veld(bestandskeuze, "openSaveButton"), Button))
                  End Sub
    End Sub

    ''' <summary>Answers the next modal dialog: in the font dialog, picks the font and presses OK.</summary>
    Public Shared Sub KiesLettertype(ByVal letterkeuze As FontDialog, ByVal lettertype As Font)
        Dialoog = Sub(venster)
                      letterkeuze.Font = lettertype
                      Klik(CType(Veld(letterkeuze, "okButton"), Button))
                  End Sub
    End Sub

    ''' <summary>Answers the next modal dialog: in the folder dialog, picks the folder and presses OK.</summary>
    Public Shared Sub KiesMap(ByVal mapkeuze As FolderBrowserDialog, ByVal pad As String)
        Dialoog = Sub(venster)
                      mapkeuze.SelectedPath = pad
                      Klik(CType(Veld(mapkeuze, "okButton"), Button))
                  End Sub
    End Sub

    Private Shared Function Veld(ByVal keuze As CommonDialog, ByVal naam As String) As Object
        Dim soort As Type = keuze.GetType()
        While soort.GetField(naam, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            soort = soort.BaseType
        End While
        Return soort.GetField(naam, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(keuze)
    End Function

    Private Shared Sub Kijk(ByVal sender As Object, ByVal e As EventArgs)
        For Each venster As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If venster.GetType().Name = "MessageBoxForm" Then
                Meldingen.Add(CStr(venster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(venster)))
                venster.DialogResult = DialogResult.OK
            ElseIf venster.Modal AndAlso Dialoog IsNot Nothing Then
                Dialoog(venster)
            End If
        Next
    End Sub
End Class
