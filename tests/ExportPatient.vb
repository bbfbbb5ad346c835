''' <summary>The export dialog that Exporter opens on the counting screen.</summary>
Public Class ExportPatient

    ''' <summary>Starts, validates Formule and counts n, n, l, then opens the export dialog on which the action runs.</summary>
    Private Shared Function Compter(ByVal b As Banc, ByVal action As Action(Of VALVOTRO.Export), ParamArray reponses() As DialogResult) As VALVOTRO.Form1
        ' Starts with the default login code 1234.
        Dim f = b.Demarrer()
        ' Answers are queued first and used by message boxes in the order the boxes appear; a box
        ' with no queued answer gets OK.
        For Each r In reponses
            b.Repondre(r)
        Next
        ' Validates the profile already in ComboBox1, which the assertions show is Formule.
        f.Button3.PerformClick()
        ' Counts Neutrophiles 2 and Lymphocytes 1, a total of 3, shown as 67 % and 33 %.
        Banc.Touche(f, "nnl")
        b.Quand(Of VALVOTRO.Export)(Sub(e)
                                        ' Gives the dialog keyboard focus first. Closing it
                                        ' afterwards lets the modal call from Button15 return even
                                        ' if the action leaves it open.
                                        Banc.Activer(e)
                                        action(e)
                                        e.Close()
                                    End Sub)
        f.Button15.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Fills in the surname, first name, the day, month and year combos, and the tube number.
    ''' </summary>
    Private Shared Sub Patient(ByVal e As VALVOTRO.Export, ByVal nom As String, ByVal prenom As String, ByVal jour As String, ByVal mois As String, ByVal an As String, ByVal tube As String)
        e.TextBox6.Text = nom
        e.TextBox7.Text = prenom
        e.ComboBox1.Text = jour
        e.ComboBox2.Text = mois
        e.ComboBox3.Text = an
        e.TextBox9.Text = tube
    End Sub

    <Fact>
    Public Sub Sauver_ecrit_une_ligne_dans_Encours_une_seule_fois_et_ajoute_le_commentaire()
        Using b As New Banc
            Compter(b, Sub(e)
                           Patient(e, "DUPONT", "Jean", "07", "05", "1980", "T1")
                           e.ComboBox4.Text = "Frottis normal"
                           e.Button2.PerformClick()
                           ' The second save only reports that the result is already saved. The
                           ' queued OK and Yes answer the saved notice and the add-comment
                           ' question, and the Yes puts the comment into Formule.com.
                           e.Button2.PerformClick()
                       End Sub, DialogResult.OK, DialogResult.Yes)
            Dim ligne = b.Lire("Encours.sav").TrimEnd()
            ' The saved line carries the tube, patient, profile, number of cells, total, then
            ' code, count and percentage for each cell, and finally the comment and the login.
            Assert.EndsWith("|T1|DUPONT|Jean|07|05|1980|Formule|2|3|Neutrophiles|PNN|2|67  %|Lymphocytes|LYM|1|33  %||Frottis normal^^^^|ADMIN", ligne)
            Assert.Equal(New String() {"le patient a été sauvegardé", "Le commentaire Frottis normal n'existe pas dans le profil, voulez-vous l'ajouter ?", "Le résultat a déja été sauvegardé"}, b.Messages)
            Assert.Equal("Frottis normal", b.Lire("Formule.com").TrimEnd())
        End Using
    End Sub

    <Fact>
    Public Sub Sauver_et_Transmettre_sans_fenetre_active_laissent_le_programme_continuer()
        Using b As New Banc
            Compter(b, Sub(e)
                           Patient(e, "DUPONT", "Jean", "07", "05", "1980", "T1")
                           ' Leaves no window with the focus; the asserts show that saving and
                           ' transmitting still complete.
                           Banc.Activer(Nothing)
                           e.Button2.PerformClick()
                           Banc.Activer(Nothing)
                           e.Button3.PerformClick()
                       End Sub)
            Assert.Contains("|T1|DUPONT|Jean|07|05|1980|Formule|", b.Lire("Encours.sav"))
            ' The bench lays out each path as one file name in the working folder, so the whole
            ' path with its wildcard is matched inside ".".
            Assert.Single(Directory.GetFiles(".", "C:\VALVOTRO\SIL\VALVOTRO_*.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub Les_champs_du_patient_sont_refuses_dans_l_ordre_avec_les_regles_de_date()
        Using b As New Banc
            Compter(b, Sub(e)
                           ' Each click tries Imprimer with one more field filled, so the refusals
                           ' come in field order.
                           e.Button1.PerformClick()
                           Patient(e, "DUPONT", "", "", "", "", "")
                           e.Button1.PerformClick()
                           ' 31/04 and 30/02 are refused, 29/02/2023 is refused, and 29/02/2024
                           ' passes as a leap day, which leaves only the tube missing.
                           Patient(e, "DUPONT", "Jean", "31", "04", "1980", "")
                           e.Button1.PerformClick()
                           Patient(e, "DUPONT", "Jean", "30", "02", "1980", "")
                           e.Button1.PerformClick()
                           Patient(e, "DUPONT", "Jean", "29", "02", "2023", "")
                           e.Button1.PerformClick()
                           Patient(e, "DUPONT", "Jean", "29", "02", "2024", "")
                           e.Button1.PerformClick()
                       End Sub)
            Assert.Equal(New String() {"Indiquez le nom du patient", "Indiquez le prénom du patient", "Indiquez une date de naissance correcte", "Indiquez une date de naissance correcte", "verifiez la date", "Indiquez une date de naissance correcte", "Indiquez un numéro de tube"}, b.Messages)
            ' No click passed every check, so nothing was printed.
            Assert.False(File.Exists("imprime.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub Imprimer_ecrit_imprime_txt_sous_l_entete()
        Using b As New Banc
            Compter(b, Sub(e)
                           Patient(e, "Dupont", "Hélène", "07", "05", "1980", "t1")
                           e.ComboBox5.Text = "à revoir"
                           e.Button1.PerformClick()
                       End Sub)
            Dim texte = File.ReadAllText("imprime.txt")
            Assert.StartsWith(b.Lire("Entete.txt"), texte)
            ' The name and first name are uppercased and the accent is dropped, and the tube is
            ' uppercased too.
            Assert.Contains("DUPONT        HELENE", texte)
            Assert.Contains("NE(E) LE 07/05/1980", texte)
            Assert.Contains("Tube :   T1", texte)
            ' Labels are right-aligned to 20 characters before the colon: Neutrophiles (12) gets 8
            ' spaces and Lymphocytes (11) gets 9.
            Assert.Contains("        Neutrophiles : 67  %", texte)
            Assert.Contains("         Lymphocytes : 33  %", texte)
            Assert.Contains("    A REVOIR", texte)
            Assert.Contains("ANALYSES ENVOYEES DU VALVOTRO PAR :   Administrateur du laboratoire", texte)
        End Using
    End Sub

    <Fact>
    Public Sub Transmettre_depose_le_fichier_du_SIL_et_sans_commentaire_n_ecrit_pas_de_C()
        Using b As New Banc
            Compter(b, Sub(e)
                           Patient(e, "DUPONT", "Jean", "07", "05", "1980", "T1")
                           e.ComboBox4.Text = "Frottis normal"
                           e.ComboBox6.Text = "Contrôle"
                           e.Button3.PerformClick()
                           ' Keeps the two sends more than a second apart so that they land in two
                           ' files, as the count of two requires.
                           Threading.Thread.Sleep(1100)
                           e.ComboBox4.Text = ""
                           e.ComboBox6.Text = ""
                           e.Button3.PerformClick()
                       End Sub)
            Dim envois = Directory.GetFiles(".", "C:\VALVOTRO\SIL\VALVOTRO_*.txt")
            Array.Sort(envois)
            Assert.Equal(2, envois.Length)
            Dim lignes = File.ReadAllLines(envois(0))
            ' The header ends with a 14-digit timestamp.
            Assert.Matches("^H\|~\^\\&\|\|\|VALVOTRO\|\|\|\|\|\|VALVOTRO\|\|A2.2\|\d{14}$", lignes(0))
            ' The birth date 07/05/1980 becomes 19800507, and the name is written as surname^first
            ' name.
            Assert.Equal("P|1|T1|||DUPONT^Jean||19800507", lignes(1))
            Assert.Equal("OBR|1|T1||PNN^LYM", lignes(2))
            ' Each OBX carries the cell code with the profile, then percentage^count, then the
            ' login.
            Assert.Equal("OBX|1|NM|PNN-Formule||67  %^2|||||||||||ADMIN", lignes(3))
            Assert.Equal("OBX|2|NM|LYM-Formule||33  %^1|||||||||||ADMIN", lignes(4))
            Assert.Equal("C|1|L|Frottis normal,Contrôle|G", lignes(5))
            ' The L record ends with the file's line count: 7 with the comment line, 6 without it.
            Assert.Equal("L|1||7", lignes(6))
            Assert.Equal(7, lignes.Length)
            lignes = File.ReadAllLines(envois(1))
            Assert.Equal("L|1||6", lignes(5))
            Assert.Equal(6, lignes.Length)
            Assert.Equal(2, b.Messages.FindAll(Function(m) m = "L'exportation des résultats s'est faite correctement").Count)
            ' Both sends leave one single line in Encours.sav.
            Assert.Single(b.Lire("Encours.sav").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Sub

    <Fact>
    Public Sub Transmettre_vers_un_dossier_SIL_inaccessible_le_dit()
        Using b As New Banc
            ' No folder can be made under /proc, so the SIL folder is out of reach.
            b.Ecrire("VALVOTRO.ini", "C:\VALVOTRO|/proc/SIL|VALVOTRO|N|600000|C:\VALVOTRO" & vbLf)
            Compter(b, Sub(e)
                           Patient(e, "DUPONT", "Jean", "07", "05", "1980", "T1")
                           e.Button3.PerformClick()
                       End Sub)
            ' The save is reported before the unreachable folder is.
            Assert.Equal({"le patient a été sauvegardé", "le dossier cible pour l'envoi vers le SIL est inaccessible"}, b.Messages)
        End Using
    End Sub

End Class
