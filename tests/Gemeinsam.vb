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
