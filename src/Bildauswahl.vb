''' <summary>
''' Lets the user edit a comma-separated list of picture numbers, which is loaded from the shared
''' gauswahl value when the form opens and written back to it when the form closes. The add and
''' delete buttons both split the text at commas, change the resulting array and join it again.
''' Captions and messages are German or English depending on the deutsch flag.
''' </summary>
Public Class Bildauswahl

    Private Sub Bildauswahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Auswahl.Text = gauswahl
        SpracheAnpassen()
    End Sub

    Private Sub SpracheAnpassen()
        If deutsch = True Then
            Me.Text = "Bildauswahl"
            Label1.Text = "Ausgewählt"
            Label2.Text = "Bild"
            Ergänzen_B.Text = "Ergänzen"
            Löschen_B.Text = "Löschen"
        Else
            Me.Text = "Selection of pictures"
            Label1.Text = "Selected"
            Label2.Text = "Picture"
            Ergänzen_B.Text = "Add"
            Löschen_B.Text = "Delete"
        End If
    End Sub

    Private Sub Bildauswahl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes the edited list back to gauswahl so the load step sees it the next time the form
        ' opens.
        gauswahl = Auswahl.Text
    End Sub

    Private Sub Ergänzen_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ergänzen_B.Click
        Dim temp() As String
        Dim i As Integer
        Dim bn As String

        bn = BildNr.Value.ToString

        ' The largest allowed number is read from the text of Rahmen.letztesbild, so that text
        ' must parse as an integer.
        If BildNr.Value > CInt(Rahmen.letztesbild.Text) Then
            If deutsch = True Then
                MsgBox("Die Bildnummer ist größer als die Bildanzahl (" + Rahmen.letztesbild.Text + ")")
                Exit Sub
            Else
                MsgBox("The picture number ist greater then the count of pictures (" + Rahmen.letztesbild.Text + ")")
                Exit Sub
            End If
        End If

        ' An empty list takes the new number as its only entry, with no duplicate check or sorting
        ' needed.
        If Auswahl.Text <> "" Then
            temp = Split(Auswahl.Text, ",")
        Else
            Auswahl.Text = bn
            Exit Sub
        End If

        For i = 0 To temp.Length - 1
            ' Entries are compared as text, so an entry is a duplicate only if it matches the
            ' number's plain ToString form exactly.
            If temp(i) = bn Then
                If deutsch = True Then
                    MsgBox("Bildnummer ist schon vorhanden")
                Else
                    MsgBox("The picture number already exists")
                End If
                Exit Sub
            End If
        Next

        ReDim Preserve temp(temp.Length)
        temp(temp.Length - 1) = bn

        ' Array.Sort compares strings, so unpadded "10" would sort before "2". Formatting every
        ' entry with Format000 first makes text order follow numeric order.
        For i = 0 To temp.Length - 1
            temp(i) = CInt(temp(i)).ToString(Format000)
        Next

        Array.Sort(temp)


        ' Converting back through CInt removes the padding before the entries are joined.
        For i = 0 To temp.Length - 1
            temp(i) = CInt(temp(i)).ToString
        Next

        Auswahl.Text = Join(temp, ",")

    End Sub

    Private Sub Löschen_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Löschen_B.Click
        Dim temp() As String
        Dim i As Integer
        Dim bn As String
        Dim loeschpunkt As Integer
        Dim vorhanden As Boolean

        bn = BildNr.Value.ToString
        ' 9999 serves as a marker for "not found". No index of a shorter list can reach this
        ' value.
        loeschpunkt = 9999
        vorhanden = False

        If Auswahl.Text = "" Then
            If deutsch = True Then
                MsgBox("Die Bildnummer ist noch nicht vorhanden")
            Else
                MsgBox("The picture number is missing yet")
            End If
            Exit Sub
        End If

        temp = Split(Auswahl.Text, ",")

        For i = 0 To temp.Length - 1
            If temp(i) = bn Then
                loeschpunkt = i
            End If

            ' After a match, each later entry moves one slot left. For example, deleting 7 from
            ' "3,7,9" sets loeschpunkt to 1 and copies 9 into index 1, giving 3,9,9.
            If i > loeschpunkt Then
                temp(i - 1) = temp(i)
            End If
        Next

        If loeschpunkt < 9999 Then
            ' Drops the last slot, which now repeats the entry before it, so 3,9,9 becomes 3,9.
            ReDim Preserve temp(temp.Length - 2)
            Auswahl.Text = Join(temp, ",")
            Exit Sub
        Else
            If deutsch = True Then
                MsgBox("Bildnummer ist noch nicht vorhanden")
            Else
                MsgBox("The picture number is missing yet")
            End If
            Exit Sub
        End If

    End Sub

End Class
