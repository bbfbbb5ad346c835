''' <summary>Options, then Archives and the report of an archived result.</summary>
Public Class Parametres

    <Fact>
    Public Sub Options_reecrit_VALVOTRO_ini_que_le_programme_relit()
        Using b As New Banc
            Dim f = b.Demarrer()
            Dim lus As String = Nothing
            b.Quand(Of VALVOTRO.Options)(Sub(o)
                                             ' Reads the dialog's fields in the order VALVOTRO.ini
                                             ' stores them, with the check box given as True or
                                             ' False.
                                             lus = String.Join("|", o.TextBox1.Text, o.TextBox2.Text, o.TextBox3.Text, o.CheckBox1.Checked, o.NumericUpDown1.Value, o.TextBox4.Text)
                                             o.TextBox2.Text = "C:\VALVOTRO\ENVOI"
                                             o.CheckBox1.Checked = True
                                             o.NumericUpDown1.Value = 120000
                                             o.Button1.PerformClick()
                                         End Sub)
            f.OptionsToolStripMenuItem.PerformClick()
            ' These are the six defaults; saving writes the check box as O rather than True, and
            ' the new SIL folder and delay replace the old ones.
            Assert.Equal("C:\VALVOTRO|C:\VALVOTRO\SIL|VALVOTRO|False|600000|C:\VALVOTRO", lus)
            Assert.Equal("C:\VALVOTRO|C:\VALVOTRO\ENVOI|VALVOTRO|O|120000|C:\VALVOTRO", b.Lire("VALVOTRO.ini").TrimEnd())
            ' The timer is checked after two clicks on Button3, and it now uses the 120000 delay
            ' read back from the rewritten file, not the 600000 default.
            f.Button3.PerformClick()
            f.Button3.PerformClick()
            Assert.True(f.Timer1.Enabled)
            Assert.Equal(120000, f.Timer1.Interval)
            ' Button2 leaves without saving, so the ini keeps the ENVOI folder and ignores the
            ' typed one.
            b.Quand(Of VALVOTRO.Options)(Sub(o)
                                             o.TextBox2.Text = "ailleurs"
                                             o.Button2.PerformClick()
                                         End Sub)
            f.OptionsToolStripMenuItem.PerformClick()
            Assert.Contains("|C:\VALVOTRO\ENVOI|", b.Lire("VALVOTRO.ini"))
        End Using
    End Sub

    <Fact>
    Public Sub Archives_ouvre_le_resultat_choisi_qui_s_imprime_et_se_renvoie()
        Using b As New Banc
            ' Each record holds date, number, name, first name, birth day, month and year,
            ' profile, cell count and total, then name, code, count and percent for each cell,
            ' then a comment and the user; the second record gives 3 of 4 for 75 % and 1 of 4 for
            ' 25 %.
            b.Ecrire("Encours.sav", "01/02/2026|T1|MARTIN|Paul|01|02|1950|Formule|1|1|Neutrophiles|PNN|1|100  %||^^^^|ADMIN" & vbCrLf &
                                    "02/02/2026|T2|DURAND|Anne|03|04|1960|Formule|2|4|Neutrophiles|PNN|3|75  %|Lymphocytes|LYM|1|25  %||vu^^^^|TECH" & vbCrLf)
            Dim f = b.Demarrer()
            Dim archives As String() = Nothing
            Dim rapport As String() = Nothing
            b.Quand(Of VALVOTRO.Archives)(Sub(a)
                                              archives = a.ComboBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
                                              a.ComboBox1.SelectedItem = "Encours"
                                              ' Button1 before any result is chosen gives the
                                              ' first message; with index 1 chosen, it writes
                                              ' tmp.txt as record number 2 followed by the archive
                                              ' path.
                                              a.Button1.PerformClick()
                                              a.ListBox1.SelectedIndex = 1
                                              a.Button1.PerformClick()
                                              a.Button2.PerformClick()
                                          End Sub)
            b.Quand(Of VALVOTRO.ResuArchive)(Sub(r)
                                                 rapport = r.ListBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
                                                 ' Button2 prints into imprime.txt, which starts with
                                                 ' the text of Entete.txt, and Button3 sends the
                                                 ' record to the SIL folder along with the success
                                                 ' message.
                                                 r.Button2.PerformClick()
                                                 r.Button3.PerformClick()
                                                 r.Button1.PerformClick()
                                             End Sub)
            f.ArchivesToolStripMenuItem.PerformClick()
            Assert.Equal({"Encours"}, archives)
            Assert.Equal("2|C:\VALVOTRO\Encours.sav", b.Lire("tmp.txt").TrimEnd())
            Assert.Equal({"Choisissez un résultat", "L'exportation des résultats s'est faite correctement"}, b.Messages)
            ' The report upper-cases the name and the comment, drops the leading zeros of 03/04,
            ' and names the sending user from the record's last field.
            Assert.Contains("             DURAND        ANNE      ", rapport)
            Assert.Contains("NE(E) LE 3/4/1960", rapport)
            Assert.Contains("            Neutrophiles : 75  %", rapport)
            Assert.Contains("             Lymphocytes : 25  %", rapport)
            Assert.Contains("    VU", rapport)
            Assert.Contains("ANALYSES ENVOYEES DU VALVOTRO PAR :   TECH", rapport)
            Assert.StartsWith(b.Lire("Entete.txt"), File.ReadAllText("imprime.txt"))
            ' The first line is skipped; the rest give the birth date as 19600403, the codes
            ' joined as PNN^LYM, one OBX per cell with percent and count, and an L line whose 7
            ' matches the file's seven lines.
            Dim envoi = File.ReadAllLines(Directory.GetFiles(".", "C:\VALVOTRO\SIL\VALVOTRO_*.txt").Single())
            Assert.Equal({"P|1|T2|||DURAND^Anne||19600403", "OBR|1|T2||PNN^LYM", "OBX|1|NM|PNN-Formule||75  %^3|||||||||||TECH", "OBX|2|NM|LYM-Formule||25  %^1|||||||||||TECH", "C|1|L|vu|G", "L|1||7"}, envoi.Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub Renvoyer_sans_fiche_possible_ou_vers_un_dossier_SIL_inaccessible_le_dit()
        Using b As New Banc
            b.Ecrire("Encours.sav", "01/02/2026|T1|MARTIN|Paul|01|02|1950|Formule|1|1|Neutrophiles|PNN|1|100  %||^^^^|ADMIN" & vbCrLf)
            Dim f = b.Demarrer()
            b.Quand(Of VALVOTRO.Archives)(Sub(a)
                                              a.ComboBox1.SelectedItem = "Encours"
                                              a.ListBox1.SelectedIndex = 0
                                              a.Button1.PerformClick()
                                              a.Button2.PerformClick()
                                          End Sub)
            b.Quand(Of VALVOTRO.ResuArchive)(Sub(r)
                                                 ' Folders in place of this second's record files leave creerFiche no file to create.
                                                 Dim fiches = Enumerable.Range(0, 5).Select(Function(k) Banc.Adresse & "VALVOTRO_" & Date.Now.AddSeconds(k).ToString("yyMMddHHmmss") & ".txt").ToList()
                                                 fiches.ForEach(Sub(d) Directory.CreateDirectory(d))
                                                 r.Button3.PerformClick()
                                                 ' The folders are removed before the second send, so
                                                 ' only the unreachable SIL folder can cause its
                                                 ' message.
                                                 fiches.ForEach(Sub(d) Directory.Delete(d))
                                                 ' No folder can be made under /proc, so the SIL folder is out of reach.
                                                 b.Ecrire("VALVOTRO.ini", "C:\VALVOTRO|/proc/SIL|VALVOTRO|N|600000|C:\VALVOTRO" & vbLf)
                                                 r.Button3.PerformClick()
                                                 r.Button1.PerformClick()
                                             End Sub)
            f.ArchivesToolStripMenuItem.PerformClick()
            ' Both failures show the same message, and neither one reports success.
            Assert.Equal(2, b.Messages.FindAll(Function(m) m = "le dossier cible pour l'envoi vers le SIL est inaccessible").Count)
            Assert.DoesNotContain("L'exportation des résultats s'est faite correctement", b.Messages)
        End Using
    End Sub

End Class
