Imports System.IO

''' <summary>
''' Dialog "Bildshow wählen": ein Verzeichnisbaum, der bei PathShow/GroupShow öffnet. OK mit
''' gewähltem Ordner setzt PathShow, GroupShow und exitok = True; Abbrechen setzt exitok = False.
''' </summary>
Public Class ShowSelect

    Private Sub ShowSelect_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Schließen ohne OK gilt als Abbruch.
        exitok = False
        Try
            'Formposition festlegen: mittig über Rahmen
            Left = Rahmen.Left + CInt(0.5 * (Rahmen.Width - Width))
            Top = Rahmen.Top + CInt(0.5 * (Rahmen.Height - Height))
            SpracheAnpassen()
            VB.deutsch = deutsch
            VB.treepath = PathShow
            VB.treegroup = If(GroupShow = "", VerzBaumExp.Gruppe, GroupShow)
            VB.treetyp = "N"
            VB.SubNodeSize = 0              ' eine Show ist ein realer Ordner: keine Bereichsknoten
            VB.Splitten()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SpracheAnpassen()
        If deutsch Then
            Text = "Bildshow wählen"
            Abbruch_B.Text = "Abbrechen"
        Else
            Text = "Select picture show"
            Abbruch_B.Text = "Cancel"
        End If
    End Sub

    Private Sub Ok_B_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Ok_B.Click
        Try
            Dim ordner As String = VB.treepath     ' ohne Bereichsknoten immer ein realer Ordner
            If Not VB.pathOk OrElse Not Directory.Exists(BSlash(ordner)) Then
                If deutsch Then Kom = "Bitte ein Verzeichnis wählen" Else Kom = "Please select a folder"
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            PathShow = BSlash(ordner)
            GroupShow = VB.treegroup
            ' Opened from the menu after the example, the chosen show is stored again.
            IsDemo = False
            exitok = True
            Close()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei der Auswahl" & vbNewLine & ex.Message Else Kom = "Error by selection" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Abbruch_B_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Abbruch_B.Click
        exitok = False
        Close()
    End Sub

End Class
