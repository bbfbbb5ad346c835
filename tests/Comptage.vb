''' <summary>Profile choice, counting by keys, Corriger, Effacer, Exporter.</summary>
Public Class Comptage

    ''' <summary>Starts with the profile Test (given its .prf lines) validated.</summary>
    Private Shared Function Valider(ByVal b As Banc, ByVal profil As String) As VALVOTRO.Form1
        ' Writing Test.prf before start lets the name "Test" in the combo find this profile. The
        ' line holds the name, a cell count, four fields per cell and a last field, which the
        ' limit test shows is the cell limit.
        b.Ecrire("Test.prf", profil)
        Dim f = b.Demarrer()
        f.ComboBox1.Text = "Test"
        ' Validating the choice locks ComboBox1 until Button3 is pressed again.
        f.Button3.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Gives the three cell counts, "=", the total, then the three percentage labels, where a
    ''' percentage reads like "33  %" with two spaces.
    ''' </summary>
    Private Shared Function Valeurs(ByVal f As VALVOTRO.Form1) As String
        Return String.Join(" ", New String() {f.Label1.Text, f.Label4.Text, f.Label6.Text, "=", f.Label93.Text, f.Label62.Text, f.Label63.Text, f.Label64.Text})
    End Function

    <Fact>
    Public Sub Valider_montre_un_bloc_par_cellule_et_Changer_revient_au_choix()
        Using b As New Banc
            Dim f = Valider(b, "Test|3|Lympho|l|LYM|NIC|Neutro|n|PNN|NIC|Blastes|b|BLA|NIC|0|" & vbLf)
            Assert.Equal("VALVOTRO - Test", f.Text)
            Assert.Equal({True, True, True, False}, {f.GroupBox1.Visible, f.GroupBox2.Visible, f.GroupBox3.Visible, f.GroupBox4.Visible})
            Assert.Equal({"Lympho", "l", "Blastes", "b"}, {f.GroupBox1.Text, f.Label2.Text, f.GroupBox3.Text, f.Label5.Text})
            Assert.False(f.ComboBox1.Enabled)
            Banc.Touche(f, "l")
            ' A second press turns the button back to "Valider", unlocks the combo and resets the
            ' total to 0. A key pressed after that only brings up the reminder message.
            f.Button3.PerformClick()
            Assert.Equal("Valider", f.Button3.Text)
            Assert.True(f.ComboBox1.Enabled)
            Assert.Equal("0", f.Label93.Text)
            Banc.Touche(f, "l")
            Assert.Equal({"valider votre choix de profil"}, b.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Les_touches_comptent_total_et_pourcentages()
        Using b As New Banc
            Dim f = Valider(b, "Test|3|Lympho|l|LYM|NIC|Neutro|n|PNN|NIC|Blastes|b|BLA|NIC|0|" & vbLf)
            ' l counts once, n twice and x matches no cell, so it is ignored. The total is 3, so
            ' the shown values are 1/3 = 33 % and 2/3 = 67 %.
            Banc.Touche(f, "lnnx")
            Assert.Equal("1 2 0 = 3 33  % 67  % 0  %", Valeurs(f))
        End Using
    End Sub

    <Fact>
    Public Sub La_reference_100_se_compte_d_abord_et_H_reste_hors_du_total()
        Using b As New Banc
            ' Lympho gets NIR and Blastes gets NHC. An n typed before any l is refused with a
            ' message and changes nothing.
            Dim f = Valider(b, "Test|3|Lympho|l|LYM|NIR|Neutro|n|PNN|NIC|Blastes|b|BLA|NHC|0|" & vbLf)
            Banc.Touche(f, "n")
            Assert.Equal({"Commencez par compter une cellule de référence"}, b.Messages)
            Assert.Equal("0 0 0 = 0 0  % 0  % 0  %", Valeurs(f))
            Banc.Touche(f, "llnb")
            ' After llnb the total is 2, which follows the reference count. Neutro and Blastes
            ' each show 1/2 = 50 %, and the reference shows 0 %.
            Assert.Equal("2 1 1 = 2 0  % 50  % 50  %", Valeurs(f))
            Assert.False(f.Label6.Enabled)
            ' Corriger takes back the b, after which the reference reads 100 % and Blastes reads a
            ' bare 0.
            f.Button17.PerformClick()
            Assert.Equal("2 1 0 = 2 100  % 50  % 0", Valeurs(f))
        End Using
    End Sub

    <Fact>
    Public Sub SansDoublon_refuse_une_touche_deja_comptee_jusqu_a_la_reference()
        Using b As New Banc
            Dim f = Valider(b, "Test|3|Lympho|l|LYM|NIR|Neutro|n|PNN|NIC|Blastes|b|BLA|NIC|0|" & vbLf & "SansDoublon" & vbLf)
            ' After one l, the second n and the second b are refused, which gives 1 1 1.
            Banc.Touche(f, "lnnbb")
            Assert.Equal("1 1 1 = 1 0  % 100  % 100  %", Valeurs(f))
            ' A new l reopens n, so the result is 2 2 1, with n at 2/2 = 100 % and b at 1/2 = 50
            ' %.
            Banc.Touche(f, "ln")
            Assert.Equal("2 2 1 = 2 0  % 100  % 50  %", Valeurs(f))
        End Using
    End Sub

    <Fact>
    Public Sub La_limite_de_cellules_demande_s_il_faut_continuer()
        Using b As New Banc
            Dim f = Valider(b, "Test|2|Lympho|l|LYM|NI|Neutro|n|PNN|NIC|2|" & vbLf)
            Banc.Touche(f, "ln")
            ' The answer is queued before the key that raises the limit question. No refuses the
            ' third cell, and Yes lets it count.
            b.Repondre(DialogResult.No)
            Banc.Touche(f, "n")
            Assert.Equal("1 1 0 = 2 50  % 50  % 0  %", Valeurs(f))
            b.Repondre(DialogResult.Yes)
            Banc.Touche(f, "n")
            Assert.Equal("1 2 0 = 3 33  % 67  % 0  %", Valeurs(f))
            Assert.Equal({"Vous avez déjà comptés 2 cellules ! Voulez-vous continuer ?", "Vous avez déjà comptés 2 cellules ! Voulez-vous continuer ?"}, b.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Corriger_annule_la_derniere_touche_et_Effacer_remet_a_zero()
        Using b As New Banc
            Dim f = Valider(b, "Test|3|Lympho|l|LYM|NIC|Neutro|n|PNN|NIC|Blastes|b|BLA|NIC|0|" & vbLf)
            Banc.Touche(f, "nnlx")
            ' x was never counted, so Corriger removes the l and leaves n at 2/2.
            f.Button17.PerformClick()
            Assert.Equal("0 2 0 = 2 0 100  % 0", Valeurs(f))
            f.Button16.PerformClick()
            Assert.Equal("0 0 0 = 0 0  % 0  % 0  %", Valeurs(f))
            ' Effacer zeroes everything and leaves no LANMERO.tmp behind.
            Assert.Null(b.Lire("LANMERO.tmp"))
        End Using
    End Sub

    <Fact>
    Public Sub Exporter_ecrit_VALVOTRO_tmp_et_refuse_des_comptes_a_zero()
        Using b As New Banc
            Dim f = Valider(b, "Test|3|Lympho|l|LYM|NIC|Neutro|n|PNN|NIC|Blastes|b|BLA|TIC|0|" & vbLf)
            ' Exporting with every count at zero is refused before any file is written.
            f.Button15.PerformClick()
            Assert.Equal({"Toutes les cellules sont à 0"}, b.Messages)
            Assert.Null(b.Lire("VALVOTRO.tmp"))
            Banc.Touche(f, "nnn")
            Dim vu As Boolean
            ' The pilot closes the Export dialog so that Button15's modal call returns, and vu
            ' proves the dialog appeared.
            b.Quand(Of VALVOTRO.Export)(Sub(e)
                                            vu = True
                                            e.Close()
                                        End Sub)
            f.Button15.PerformClick()
            Assert.True(vu)
            ' The file lists two cell entries, Neutro at 3/3 and Blastes at 0, but not Lympho.
            Assert.Equal("Test|2|3|Neutro|PNN|3|100  %|Blastes|BLA|0|0  %|", b.Lire("VALVOTRO.tmp").TrimEnd())
        End Using
    End Sub

End Class
