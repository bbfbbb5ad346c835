<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Start, login and rights, the menus, inactivity, new year, Quitter.</summary>
Public Class Programme

    <Fact>
    Public Sub Demarrage_licence_puis_login_puis_ecran_de_comptage()
        Using b As New Banc
            ' Demarrer goes through licence and login and lands on the counting screen as ADMIN,
            ' whose line is all that UT.db holds.
            Dim f = b.Demarrer()
            Assert.True(f.Visible)
            Assert.Equal("ADMIN", f.Label95.Text)
            Assert.Equal({"Formule"}, f.ComboBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)))
            Assert.Equal("ADMIN|Administrateur du laboratoire|", b.Lire("UT.db").TrimEnd())
        End Using
    End Sub

    <Fact>
    Public Sub Un_code_inconnu_est_refuse_et_seuls_les_droits_complets_voient_Parametres()
        Using b As New Banc
            ' Codes are queued before the start: the empty one and 9999 are each refused with a
            ' message, until the login ends as ADMIN.
            b.Connexion("")
            b.Connexion("9999")
            Dim f = b.Demarrer()
            Assert.Equal({"Indiquez votre code", "Code inconnu"}, b.Messages.Take(2))
            Assert.Equal("ADMIN", f.Label95.Text)
            ' Items(0) is the Parametres menu, shown for ADMIN and for 1234 and hidden for the
            ' TECH code 5678.
            Assert.True(f.MenuStrip1.Items(0).Visible)
            b.Connexion("5678")
            f.ChangerDutilisateurToolStripMenuItem.PerformClick()
            Assert.Equal("TECH", f.Label95.Text)
            Assert.False(f.MenuStrip1.Items(0).Visible)
            b.Connexion("1234")
            f.ChangerDutilisateurToolStripMenuItem.PerformClick()
            Assert.True(f.MenuStrip1.Items(0).Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Quitter_le_login_termine_le_programme()
        Using b As New Banc
            ' A wrong key during the trial continues to the login, where Button2 quits before any
            ' user file is written.
            b.Quand(Of VALVOTRO.protection)(Sub(p) p.Button1.PerformClick())
            b.Quand(Of VALVOTRO.CODE)(Sub(c) c.Button2.PerformClick())
            Dim f As New VALVOTRO.Form1
            f.Show()
            Assert.False(f.Visible)
            Assert.False(File.Exists(Banc.Adresse & "UT.db"))
        End Using
    End Sub

    <Fact>
    Public Sub A_propos_montre_le_nom_et_la_version_et_se_ferme()
        Using b As New Banc
            Dim f = b.Demarrer()
            Dim texte As String = Nothing
            b.Quand(Of VALVOTRO.apropos)(Sub(a)
                                             texte = a.Label1.Text
                                             a.Button1.PerformClick()
                                         End Sub)
            f.AProposToolStripMenuItem1.PerformClick()
            ' The label ends with the four-part version, and Button1 leaves no visible apropos
            ' form.
            Assert.Matches(" version \d+\.\d+\.\d+\.\d+$", texte)
            Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(a) TypeOf a Is VALVOTRO.apropos AndAlso a.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub Aide_ouvre_le_pdf_livre()
        Using b As New Banc
            Dim f = b.Demarrer()
            f.AideToolStripMenuItem.PerformClick()
            ' The help PDF is written into the program folder, and the message reports that the
            ' viewer could not be opened.
            Assert.True(File.Exists(Banc.Adresse & "VALVOTRO.pdf"))
            Assert.StartsWith("%PDF", b.Lire("VALVOTRO.pdf"))
            Assert.Equal({"Impossible d'ouvrir Internet Explorer"}, b.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Apres_le_delai_d_inactivite_le_login_revient()
        Using b As New Banc
            ' A 300 ms delay with the option set to O brings the login back quickly, and 5678 is
            ' queued for that login.
            b.Ecrire("VALVOTRO.ini", "C:\VALVOTRO|C:\VALVOTRO\SIL|VALVOTRO|O|300|C:\VALVOTRO" & vbLf)
            Dim f = b.Demarrer()
            f.Button3.PerformClick()
            b.Connexion("5678")
            ' Messages are pumped for up to five seconds so the timer can fire and the login can
            ' change the user to TECH.
            Dim fin = Date.Now.AddSeconds(5)
            While f.Label95.Text = "ADMIN" AndAlso Date.Now < fin
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.Equal("TECH", f.Label95.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Init_copie_Encours_dans_le_fichier_de_l_annee_en_janvier()
        Using b As New Banc
            b.Ecrire("Encours.sav", "ligne" & vbCrLf)
            Dim f = b.Demarrer()
            Dim annee = Banc.Adresse & Date.Now.Year & ".sav"
            ' No SauvAn error may appear in the log, whatever the month.
            Assert.DoesNotContain("Form1 - SauvAn", If(b.Lire("VALVOTRO.log"), ""))
            ' The copy to the year's file only happens in January, so the outcome depends on the
            ' month the code runs in.
            If Date.Now.Month = 1 Then
                Assert.Equal("ligne" & vbCrLf, File.ReadAllText(annee))
                b.Ecrire("Encours.sav", "autre" & vbCrLf)
                ' Calling init again after Encours has changed leaves the year's file as it was,
                ' so an existing year file is not overwritten.
                Banc.Appeler(f, "init")
                Assert.Equal("ligne" & vbCrLf, File.ReadAllText(annee))
            Else
                Assert.False(File.Exists(annee))
            End If
        End Using
    End Sub

    <Fact>
    Public Sub Quitter_ferme_l_ecran_de_comptage()
        Using b As New Banc
            Dim f = b.Demarrer()
            f.Button2.PerformClick()
            Assert.False(f.Visible)
        End Using
    End Sub

End Class
