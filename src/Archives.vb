''' <summary>
''' Lists the archive files (.sav) of the archive folder and the results of the one chosen, one a
''' line in file order; Consulter writes tmp.txt (line number|archive file) for ResuArchive.
''' </summary>
Public Class Archives

    Dim tx As New textes
    Dim ls As New listes
    Dim adresse As String = "C:\VALVOTRO\"
    Dim Dossier As String
    Dim FicArchive As String

    Private Sub Archives_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        Dossier = tx.mot(0, adresse & "VALVOTRO.ini")
        ls.chargeNomFichiers(".sav", Dossier, ComboBox1)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        FicArchive = Dossier & "\" & ComboBox1.Text & ".sav"
        ls.chargementListe(FicArchive, ListBox1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then
            MessageBox.Show("Choisissez un résultat", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        tx.ecrirenouveau(adresse & "tmp.txt", (ListBox1.SelectedIndex + 1) & "|" & FicArchive)
        Dim Resultat As New ResuArchive
        Resultat.ShowDialog()
        Resultat.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
