''' <summary>The rules of textes and listes that the program reads its files through.</summary>
Public Class Fichiers

    <Fact>
    Public Sub Textes_lit_les_champs_et_les_lignes()
        Using b As New Banc
            Dim tx As New VALVOTRO.textes
            ' The file's lines are a|b|c, an empty line, d|e and a|b|c again, so the first and
            ' last lines match and one line is blank.
            b.Ecrire("t.txt", "a|b|c" & vbCrLf & "" & vbCrLf & "d|e" & vbCrLf & "a|b|c" & vbCrLf)
            ' mot takes a zero-based field of the first line, so index 1 gives b; an index past
            ' the fields, such as 7, gives back the path itself.
            Assert.Equal("b", tx.mot(1, Banc.Adresse & "t.txt"))
            Assert.Equal(Banc.Adresse & "t.txt", tx.mot(7, Banc.Adresse & "t.txt"))
            Assert.Null(tx.mot(0, Banc.Adresse & "absent.txt"))
            Assert.Null(tx.lire1(Banc.Adresse & "absent.txt"))
            Assert.Null(tx.lirex(Banc.Adresse & "absent.txt", 1))
            ' lirex counts lines from 1, so 3 lands on d|e after the blank line; 9 is past the end
            ' and still gives a|b|c, which the first and last lines share.
            Assert.Equal("d|e", tx.lirex(Banc.Adresse & "t.txt", 3))
            Assert.Equal("a|b|c", tx.lirex(Banc.Adresse & "t.txt", 9))
            Assert.Equal("d|e", tx.lignemot(0, "d", Banc.Adresse & "t.txt"))
            Assert.False(tx.estvide(Banc.Adresse & "t.txt"))
            ' A file made only of blank lines counts as empty.
            b.Ecrire("vide.txt", vbCrLf & vbCrLf)
            Assert.True(tx.estvide(Banc.Adresse & "vide.txt"))
            ' Every line equal to a|b|c is removed, while the blank line stays.
            tx.supprimmeLigne(Banc.Adresse & "t.txt", "a|b|c")
            Assert.Equal({"", "d|e"}, File.ReadAllLines(Banc.Adresse & "t.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub Textes_trie_sur_son_separateur_et_tourne_le_journal_chaque_jour()
        Using b As New Banc
            Dim tx As New VALVOTRO.textes
            b.Ecrire("tri.txt", "b;2" & vbCrLf & "a;1" & vbCrLf)
            ' Sorting on field 0, split at the semicolon, puts a;1 before b;2.
            tx.trierFichier(Banc.Adresse & "tri.txt", 0, ";"c, 1)
            Assert.Equal({"a;1", "b;2"}, File.ReadAllLines(Banc.Adresse & "tri.txt"))
            b.Ecrire("j.log", "avant-hier" & vbCrLf)
            b.Ecrire("j.log.veille", "plus ancien" & vbCrLf)
            ' A log last written two days ago is moved to j.log.veille, replacing what that file
            ' held, and the new line starts a fresh j.log.
            File.SetLastWriteTime(Banc.Adresse & "j.log", Date.Now.AddDays(-2))
            tx.Log(Banc.Adresse & "j.log", "aujourd'hui")
            Assert.Equal("avant-hier", b.Lire("j.log.veille").TrimEnd())
            Assert.Equal("aujourd'hui", b.Lire("j.log").TrimEnd())
        End Using
    End Sub

    <Fact>
    Public Sub Les_noms_de_fichiers_d_un_type_se_listent_sans_extension()
        Using b As New Banc
            b.Ecrire("Autre.prf", "Autre|0|0|")
            b.Ecrire("Formule.com", "x")
            b.Ecrire("Sous\Cache.prf", "x")
            Dim liste As New ComboBox
            Dim ls As New VALVOTRO.listes
            ' Formule comes from the Formule.prf already in the folder, not from Formule.com, and
            ' Sous\Cache.prf is left out, so only the top folder is searched.
            ls.chargeNomFichiers(".prf", "C:\VALVOTRO", liste)
            Assert.Equal({"Autre", "Formule"}, liste.Items.Cast(Of Object).Select(Function(o) CStr(o)).OrderBy(Function(s) s))
        End Using
    End Sub

End Class
