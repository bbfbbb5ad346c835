''' <summary>The Profils dialog, opened from the Paramétres menu.</summary>
Public Class Profil

    ''' <summary>
    ''' Starts the program and opens Profils from its menu; the handler is set before the click so
    ''' it runs once the dialog shows, and it closes the dialog after the action so the click
    ''' returns.
    ''' </summary>
    Private Shared Function Ouvrir(ByVal b As Banc, ByVal action As Action(Of VALVOTRO.Profils)) As VALVOTRO.Form1
        Dim f = b.Demarrer()
        b.Quand(Of VALVOTRO.Profils)(Sub(p)
                                         action(p)
                                         p.Close()
                                     End Sub)
        f.ProfilsToolStripMenuItem.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Fills the name, keyboard key and SIL code of the cell on screen.
    ''' </summary>
    Private Shared Sub Cellule(ByVal p As VALVOTRO.Profils, ByVal nom As String, ByVal touche As String, ByVal code As String)
        p.TextBox1.Text = nom
        p.TextBox2.Text = touche
        p.TextBox3.Text = code
    End Sub

    ''' <summary>
    ''' Button7 loads the name typed in the combo; for a name without a file, it warns that the
    ''' profile will be created on validation.
    ''' </summary>
    Private Shared Sub Nouveau(ByVal p As VALVOTRO.Profils, ByVal cellules As Integer)
        p.ComboBox1.Text = "Nouveau"
        p.NumericUpDown1.Value = cellules
        p.Button7.PerformClick()
    End Sub

    <Fact>
    Public Sub Un_nouveau_profil_rempli_cellule_par_cellule_est_sauve()
        Using b As New Banc
            Dim f = Ouvrir(b, Sub(p)
                                  Nouveau(p, 2)
                                  Cellule(p, "Lympho", "l", "LYM")
                                  ' The first cell takes CheckBox4 and CheckBox5, and the second
                                  ' takes CheckBox1 to CheckBox3 with a limit of 100 and a
                                  ' comment.
                                  p.CheckBox4.Checked = True
                                  p.CheckBox5.Checked = True
                                  p.Button1.PerformClick()
                                  Cellule(p, "Neutro", "n", "PNN")
                                  p.CheckBox4.Checked = False
                                  p.CheckBox5.Checked = False
                                  p.CheckBox1.Checked = True
                                  p.CheckBox2.Checked = True
                                  p.CheckBox3.Checked = True
                                  p.NumericUpDown2.Value = 100
                                  p.TextBox5.Text = "Normal"
                                  p.Button5.PerformClick()
                                  p.Button3.PerformClick()
                              End Sub)
            Assert.Equal({"Le profil n'existe pas, il sera créé lors de la validation", "Profil sauvegardé"}, b.Messages.Select(Function(m) m.Trim()))
            ' Cells without flags read NIC; CheckBox1 and CheckBox2 turn the first two letters
            ' into T and H, CheckBox4 turns the third into R, the limit 100 closes the line, and
            ' CheckBox5 adds the SansDoublon line.
            Assert.Equal({"Nouveau|2|Lympho|l|LYM|NIR|Neutro|n|PNN|THC|100|", "SansDoublon"}, File.ReadAllLines(Banc.Adresse & "Nouveau.prf").Where(Function(l) l <> ""))
            ' Button5 kept the comment in Nouveau.com, and the main screen's list now holds the
            ' new profile.
            Assert.Equal("Normal", b.Lire("Nouveau.com").TrimEnd())
            Assert.Contains("Nouveau", f.ComboBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        End Using
    End Sub

    <Fact>
    Public Sub Une_cellule_incomplete_ou_en_double_et_une_limite_sans_valeur_sont_refusees()
        Using b As New Banc
            Ouvrir(b, Sub(p)
                          Nouveau(p, 2)
                          ' The checks fail in turn: an empty cell, a key already used by A, A's
                          ' name again, a missing SIL code, A's code C1 again, then a limit
                          ' checked with no maximum.
                          p.Button1.PerformClick()
                          ' Cell A is valid, so Button1 moves on without a message, and A becomes
                          ' the cell the later entries clash with.
                          Cellule(p, "A", "a", "C1")
                          p.Button1.PerformClick()
                          Cellule(p, "B", "a", "C2")
                          p.Button3.PerformClick()
                          Cellule(p, "A", "b", "C2")
                          p.Button3.PerformClick()
                          Cellule(p, "B", "b", "")
                          p.Button3.PerformClick()
                          Cellule(p, "B", "b", "C1")
                          p.Button3.PerformClick()
                          Cellule(p, "B", "b", "C2")
                          p.CheckBox3.Checked = True
                          p.Button3.PerformClick()
                      End Sub)
            Assert.Equal({"Le profil n'existe pas, il sera créé lors de la validation",
                          "Indiquez le nom de la cellule",
                          "La touche de la cellule existe déjà dans ce profil",
                          "Le nom de cellule existe déjà dans ce profil",
                          "Indiquez le code SIL de la cellule",
                          "Le code SIL de la cellule existe déjà dans ce profil",
                          "Vous avez activé un blocage de comptage, rentrez une valeur max !"}, b.Messages.Select(Function(m) m.Trim()))
            ' Every refusal stops the save, so no profile file exists.
            Assert.Null(b.Lire("Nouveau.prf"))
        End Using
    End Sub

    <Fact>
    Public Sub Extraire_ecrit_profil_txt_et_Supprimer_efface_le_profil()
        Using b As New Banc
            ' The sixth ini field points the profile folder at PRF, so Formule.prf is moved there
            ' and Profils must read and delete it from that folder.
            b.Ecrire("VALVOTRO.ini", "C:\VALVOTRO|C:\VALVOTRO\SIL|VALVOTRO|N|600000|C:\VALVOTRO\PRF" & vbLf)
            b.Ecrire("PRF\Formule.prf", b.Lire("Formule.prf"))
            File.Delete(Banc.Adresse & "Formule.prf")
            Ouvrir(b, Sub(p)
                          p.ComboBox1.Text = "Formule"
                          p.Button7.PerformClick()
                          ' Button9 writes profil.txt in the main folder, then Button8 deletes the
                          ' profile.
                          p.Button9.PerformClick()
                          p.Button8.PerformClick()
                      End Sub)
            Dim extrait = File.ReadAllLines(Banc.Adresse & "profil.txt")
            ' The extract starts with the name and the cell count, then gives six lines per cell
            ' in which NIC reads as three Non; the five Cellule lines mean one per cell.
            Assert.Equal({"Profil : Formule", "", "Nombre de cellules : 5", "", "Cellule        : Neutrophiles", "Touche Clavier : n", "Code SIL       : PNN", "Envoyer si null: Non", "Exclure du total:Non", "Reference 100%:Non"}, extrait.Take(10))
            Assert.Equal(5, extrait.Count(Function(l) l.StartsWith("Cellule")))
            Assert.Null(b.Lire("PRF\Formule.prf"))
        End Using
    End Sub

    <Fact>
    Public Sub Baisser_puis_remonter_le_nombre_de_cellules_garde_les_cellules_restantes()
        Using b As New Banc
            Dim quatrieme As String = Nothing
            Ouvrir(b, Sub(p)
                          p.ComboBox1.Text = "Formule"
                          p.Button7.PerformClick()
                          p.NumericUpDown1.Value = 4
                          ' Going back up to 5 shows Eosinophiles again, so lowering the count
                          ' hides cells without dropping them; only the save at 3 cuts the file.
                          p.NumericUpDown1.Value = 5
                          quatrieme = p.TextBox1.Text
                          p.NumericUpDown1.Value = 4
                          p.NumericUpDown1.Value = 3
                          p.Button3.PerformClick()
                      End Sub)
            Assert.Equal("Eosinophiles", quatrieme)
            Assert.Equal({"Profil sauvegardé"}, b.Messages)
            ' The three kept cells keep their NIC flags, and the trailing 100 stays.
            Assert.Equal("Formule|3|Neutrophiles|n|PNN|NIC|Lymphocytes|l|LYM|NIC|Monocytes|m|MONO|NIC|100|", b.Lire("Formule.prf").Trim())
        End Using
    End Sub

    <Fact>
    Public Sub Reference_et_SansDoublon_ne_passent_ni_a_une_cellule_vide_ni_au_profil_suivant()
        Using b As New Banc
            ' Lympho carries the reference letter R, and the profile is SansDoublon.
            b.Ecrire("Ref.prf", "Ref|2|Lympho|l|LYM|NIR|Neutro|n|PNN|NIC|0|" & vbCrLf & "SansDoublon" & vbCrLf)
            Dim celluleVide, referenceLibre As Boolean
            Ouvrir(b, Sub(p)
                          p.ComboBox1.Text = "Ref"
                          p.Button7.PerformClick()
                          p.Button3.PerformClick()
                          ' Clearing CheckBox5 and saving again drops the SansDoublon line, while
                          ' the first line stays as it was.
                          p.CheckBox5.Checked = False
                          p.Button3.PerformClick()
                          p.Button1.PerformClick()
                          ' The count goes up to 3 and CheckBox1 is ticked on the second cell; the
                          ' new empty third cell must show it cleared, and none of this is saved.
                          p.NumericUpDown1.Value = 3
                          p.CheckBox1.Checked = True
                          p.Button1.PerformClick()
                          celluleVide = Not p.CheckBox1.Checked
                          p.ComboBox1.Text = "Formule"
                          p.Button7.PerformClick()
                          ' After Formule is loaded, CheckBox4 is enabled again, so Ref's
                          ' reference does not carry over.
                          referenceLibre = p.CheckBox4.Enabled
                      End Sub)
            Assert.Equal({"Profil sauvegardé", "Profil sauvegardé"}, b.Messages)
            Assert.Equal("Ref|2|Lympho|l|LYM|NIR|Neutro|n|PNN|NIC|0|", b.Lire("Ref.prf").Trim())
            Assert.True(celluleVide)
            Assert.True(referenceLibre)
        End Using
    End Sub

End Class
