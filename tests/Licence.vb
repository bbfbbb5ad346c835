''' <summary>The trial/licence dialog that guards the start.</summary>
Public Class Licence

    ''' <summary>
    ''' Holds the number of trial starts left, which each start with an unvalidated key lowers by
    ''' one.
    ''' </summary>
    Private Const Essais As String = "Protection\essais.txt"

    <Fact>
    Public Sub Chaque_demarrage_decompte_un_essai_et_une_clef_fausse_laisse_continuer()
        Using b As New Banc
            Dim vus As New List(Of String)
            ' Two starts, each entering the wrong key 123 and validating; during the trial this
            ' only shows a message and lets the program go on.
            For i = 1 To 2
                b.Quand(Of VALVOTRO.protection)(Sub(p)
                                                    vus.Add(p.Label1.Text & p.Label3.Text & " / " & p.Button4.Text)
                                                    p.NumericUpDown1.Value = 123
                                                    p.Button1.PerformClick()
                                                End Sub)
                Dim clef As New VALVOTRO.protection
                clef.ShowDialog()
                Assert.True(clef.Essai())
            Next
            Dim code = b.Lire("Protection\code.txt").Trim()
            ' The text shows the count before this start takes one off: 50 on the first start and
            ' 49 on the second, so the file ends at 48.
            Assert.Equal({"le code est : " & code & " / Vous avez 50 utilisations gratuites", "le code est : " & code & " / Il vous reste 49 utilisations"}, vus)
            Assert.Equal("48", b.Lire(Essais).Trim())
            Assert.Equal({"Clef non validée, vous êtes en période d'essai", "Clef non validée, vous êtes en période d'essai"}, b.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Apres_l_essai_la_clef_fausse_est_refusee_et_le_programme_se_ferme()
        Using b As New Banc
            Dim premier As New VALVOTRO.protection
            b.Quand(Of VALVOTRO.protection)(Sub(p) p.Close())
            premier.ShowDialog()
            ' With no trial starts left, a wrong key is refused and the program closes before the
            ' login, so Form1 stays hidden and UT.db is never written.
            b.Ecrire(Essais, "0" & vbCrLf)
            b.Quand(Of VALVOTRO.protection)(Sub(p)
                                                p.Button1.PerformClick()
                                                p.Close()
                                            End Sub)
            Dim f As New VALVOTRO.Form1
            f.Show()
            Assert.False(f.Visible)
            Assert.Equal({"la clef ne vous appartient pas, contactez le fabriquant"}, b.Messages)
            Assert.Null(b.Lire("UT.db"))
        End Using
    End Sub

    <Fact>
    Public Sub Quitter_pendant_l_essai_termine_le_programme()
        Using b As New Banc
            ' Quitting from the licence dialog ends the program before the login, so Form1 never
            ' shows and no user file appears.
            b.Quand(Of VALVOTRO.protection)(Sub(p) p.Button5.PerformClick())
            Dim f As New VALVOTRO.Form1
            f.Show()
            Assert.False(f.Visible)
            Assert.Null(b.Lire("UT.db"))
        End Using
    End Sub

    <Fact>
    Public Sub Copier_met_le_code_dans_le_presse_papiers()
        Using b As New Banc
            Dim code As String = Nothing
            b.Quand(Of VALVOTRO.protection)(Sub(p)
                                                code = p.Label3.Text
                                                p.Button6.PerformClick()
                                                p.Close()
                                            End Sub)
            Dim clef As New VALVOTRO.protection
            clef.ShowDialog()
            ' The code shown is made only of digits, and Button6 copies exactly that text to the
            ' clipboard.
            Assert.Matches("^\d+$", code)
            Assert.Equal(code, Clipboard.GetText())
        End Using
    End Sub

End Class
