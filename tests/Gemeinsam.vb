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
''' Runs aktion on this thread and closes every message box it shows (a modal box would block the
''' test for ever). Returns the texts of the closed boxes.
''' </summary>
Friend Module Meldungen

    Friend Function OhneMeldungen(ByVal aktion As Action) As List(Of String)
        Dim texte As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.Name.Contains("MessageBox") Then
                                       ' Mono paints the message itself and keeps it in a private field.
                                       Dim felder = f.GetType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                       texte.Add(String.Join(" ", felder.Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                       f.Close()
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
