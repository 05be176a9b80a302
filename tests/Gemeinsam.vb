' Default instances and module globals are shared state, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Folders and pictures the tests make for themselves.</summary>
Friend Module Gemeinsam

    Friend Function NeuerOrdner() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "lorvoria-test-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    Friend Sub JpegSchreiben(ByVal datei As String, ByVal breite As Integer, ByVal hoehe As Integer)
        Using b As New Bitmap(breite, hoehe)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(Color.SteelBlue)
            End Using
            b.Save(datei, Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

End Module

''' <summary>
''' Runs aktion on this thread while a timer answers the modal windows it opens (a modal window
''' would block the test for ever): message boxes are closed and their texts returned; any other
''' modal form is handed to dialog, which fills and closes it (without one it is closed).
''' </summary>
Friend Module Meldungen

    Friend Function OhneMeldungen(ByVal aktion As Action, Optional ByVal dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texte As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.Name.Contains("MessageBox") Then
                                       ' Mono paints the message itself and keeps it in a private field.
                                       Dim felder = f.GetType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                       texte.Add(String.Join(" ", felder.Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                       f.Close()
                                   ElseIf f.Modal And f.Visible Then
                                       If dialog Is Nothing Then f.Close() Else dialog(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            aktion()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return texte
    End Function

End Module

''' <summary>The main window as the program starts it, and shows copied for a test.</summary>
Friend Module Hauptfenster

    Friend Function R() As Rahmen
        Return LORVORIA.My.MyProject.Forms.Rahmen
    End Function

    ''' <summary>Shows the main window once; the welcome dialog is closed without a choice.</summary>
    Friend Function Gestartet() As Rahmen
        If Not R.Visible Then OhneMeldungen(Sub() R.Show())
        Return R()
    End Function

    Friend Function Feld(ByVal name As String) As Object
        Return GetType(Rahmen).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(R)
    End Function

    ''' <summary>A copy of the German example show in a new folder, written with the separator BSlash gives.</summary>
    Friend Function BeispielKopie() As String
        Dim ziel As String = NeuerOrdner()
        My.Computer.FileSystem.CopyDirectory(Path.Combine(My.Application.Info.DirectoryPath, "Beispiel_DE"), ziel)
        Return BSlash(ziel)
    End Function

    ''' <summary>A show folder with only its pictures B001.jpg ... (tiny), written with BSlash's separator.</summary>
    Friend Function ShowMitBildern(ByVal anzahl As Integer) As String
        Dim d As String = NeuerOrdner()
        Directory.CreateDirectory(Path.Combine(d, "pictures"))
        For i As Integer = 1 To anzahl
            JpegSchreiben(Path.Combine(d, "pictures", Bildname(i) & ".jpg"), 8, 6)
        Next
        Return BSlash(d)
    End Function

    Friend Sub Einstellen(ByVal name As String, ByVal wert As String)
        Using k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Lorvoria")
            k.SetValue(name, wert)
        End Using
    End Sub

    ''' <summary>Opens a show as "Aktuelle Bildshow" does, from the registry; returns the message texts.</summary>
    Friend Function Öffne(ByVal pfad As String) As List(Of String)
        Gestartet()
        Einstellen("PathShow", pfad)
        Return OhneMeldungen(Sub() R.AktuelleBildshow())
    End Function

End Module

''' <summary>Raises a protected event method of a control, as the framework does on user input.</summary>
Friend Module Eingaben

    Friend Sub Auslösen(ByVal c As Control, ByVal methode As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Friend Function Knopf(ByVal f As Form, ByVal name As String) As Button
        Return CType(f.Controls.Find(name, True)(0), Button)
    End Function

End Module
