' Lets an operator enter a patient's name, birth date, tube number and up to five comments against
' a set of cell results loaded from VALVOTRO.tmp, then print them, append them to an archive file,
' or export them as records built by the ASTM class. On load, init resolves the folders,
' ChargeTampon fills four parallel lists that printing and export both read with the same index i,
' and chargeComm fills the comment combos from the profile's .com file. Every action button first
' passes VerifChamps. Saving goes through sauveResu and the EstSauf flag. Export saves first if
' needed, then builds a timestamped file through creerFiche and moves it to the configured folder.
Imports System.IO
Public Class Export

    Dim Tx As New textes
    Dim Ls As New listes
    Dim ASTM As New ASTM
    ''' <summary>
    ''' Four parallel lists filled by ChargeTampon: index i in each refers to the same cell, and
    ''' ImpressionFinale and Exportation read them with the same index, so they must always be added
    ''' to together.
    ''' </summary>
    Private listeNomCell As New ArrayList
    Private listeCodeCell As New ArrayList
    Private listeValeurAbs As New ArrayList
    Private listeValeurPourcent As New ArrayList
    ''' <summary>
    ''' Cell count taken from VALVOTRO.tmp, kept as a String and converted implicitly wherever it
    ''' bounds a loop or is compared with 15; when it is Nothing it converts to 0, so those loops
    ''' run zero times.
    ''' </summary>
    Dim nbrprf As String
    Dim nomprf As String
    Dim totalCompte As String
    ''' <summary>
    ''' Base folder for the tmp, ini, log and user files; FicArchive and AdressePRF are filled later
    ''' by init.
    ''' </summary>
    Dim adresse As String = "C:\VALVOTRO\"
    Dim FicTmp As String = adresse & "VALVOTRO.tmp"
    Dim FicArchive As String
    Dim FicOption As String = adresse & "VALVOTRO.ini"
    Dim fichier As String = "imprime.txt"
    Dim buffer As String
    ''' <summary>
    ''' SEP separates the fields of an archive line, and SEP2 separates the five comments inside one
    ''' of those fields.
    ''' </summary>
    Dim SEP As String = "|"
    Dim SEP2 As String = "^"
    Dim OPER As String
    ''' <summary>
    ''' 1 once the current patient has been archived by sauveResu, 0 after init.
    ''' </summary>
    Dim EstSauf As Integer = 0
    Dim FicLog As String = adresse & "VALVOTRO.log"
    Dim FicCom As String
    Dim AdressePRF As String
    ''' <summary>
    ''' Set to 1 by creerFiche when the export file cannot be created, which makes Exportation stop
    ''' before writing.
    ''' </summary>
    Dim iFicOk As Integer = 0

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Not VerifChamps() Then Exit Sub

        ' Printing neither archives the result nor changes EstSauf.
        Call ImpressionFinale()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If Not VerifChamps() Then Exit Sub

        ' sauveResu sets EstSauf to 1 once the line is written, and it stays 1 until init runs
        ' again, so the same result is not appended twice.
        If EstSauf = 0 Then
            Me.Cursor = Cursors.WaitCursor
            Call sauveResu()
            ' Each non-empty comment is offered for addition to the profile list; the archive line
            ' is already written by then, so it holds the typed texts whether or not they get
            ' added.
            If ComboBox4.Text <> vbNullString Then Call AjoutComm(ComboBox4)
            If ComboBox5.Text <> vbNullString Then Call AjoutComm(ComboBox5)
            If ComboBox6.Text <> vbNullString Then Call AjoutComm(ComboBox6)
            If ComboBox7.Text <> vbNullString Then Call AjoutComm(ComboBox7)
            If ComboBox8.Text <> vbNullString Then Call AjoutComm(ComboBox8)
            Me.Cursor = Cursors.Default
        Else
            MessageBox.Show("Le résultat a déja été sauvegardé", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Me.Cursor = Cursors.WaitCursor

        ' On failed validation the cursor is reset here, since Exit Sub would skip the reset at
        ' the end.
        If Not VerifChamps() Then Me.Cursor = Cursors.Default : Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' Exportation runs whether or not this save succeeded, because sauveResu reports its own
        ' errors and returns normally.
        If EstSauf = 0 Then Call sauveResu()

        Exportation()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub init()

        ComboBox1.Text = vbNullString
        ComboBox2.Text = vbNullString
        ComboBox3.Text = vbNullString
        ComboBox4.Text = vbNullString
        ComboBox5.Text = vbNullString
        ComboBox6.Text = vbNullString
        ComboBox7.Text = vbNullString
        ComboBox8.Text = vbNullString

        TextBox6.Text = vbNullString
        TextBox7.Text = vbNullString

        TextBox9.Text = vbNullString

        ' The tube number box stays disabled until Numtube sees a complete birth date.
        TextBox9.Enabled = False

        ' Field 0 of VALVOTRO.ini gives the archive folder; field 5 gives the folder of the .com
        ' comment files.
        FicArchive = Tx.mot(0, adresse & "VALVOTRO.ini") & "\Encours.sav"
        AdressePRF = Tx.mot(5, adresse & "VALVOTRO.ini") & "\"

        ' The archive file is created up front so that sauveResu can append to it; sauveResu
        ' repeats the check in case the file is missing by then.
        If Not File.Exists(FicArchive) Then
            Tx.creer(FicArchive)
            Tx.Log(FicLog, "creation du fichier base Encours")
        End If

        EstSauf = 0

    End Sub

    Private Sub Export_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters: init sets AdressePRF and ChargeTampon sets nomprf, and chargeComm
        ' combines both to build the .com path.
        Call init()
        Call ChargeTampon()
        Call chargeComm()
        Call chargedate()

        ' OPER goes at the end of each archive line and into every OBX record; ImpressionFinale
        ' reads position 1 of the same UT.db file for its footer.
        OPER = Tx.mot(0, adresse & "UT.db")
    End Sub

    Private Sub ChargeTampon()
        nomprf = Nothing
        nbrprf = Nothing
        Dim i As Integer

        listeNomCell.Clear()
        listeCodeCell.Clear()
        listeValeurAbs.Clear()
        listeValeurPourcent.Clear()

        Try

            If File.Exists(FicTmp) Then

                nomprf = Tx.mot(0, FicTmp)
                nbrprf = Tx.mot(1, FicTmp)
                totalCompte = Tx.mot(2, FicTmp)

                ' Step 3 plus the explicit i = i + 1 advances i by 4, one block of four values per
                ' cell starting at position 3. With nbrprf = 3 the limit is 12 and i takes 3, 7
                ' and 11, reading positions 3 to 14; the next value, 15, is past the limit, so
                ' exactly nbrprf cells are loaded.
                For i = 3 To nbrprf * 4 Step 3
                    listeNomCell.Add(Tx.mot(i, FicTmp))
                    listeCodeCell.Add(Tx.mot(i + 1, FicTmp))
                    listeValeurAbs.Add(Tx.mot(i + 2, FicTmp))
                    listeValeurPourcent.Add(Tx.mot(i + 3, FicTmp))
                    i = i + 1
                Next i

            End If

        Catch ex As Exception
            ' On failure the lists keep whatever was added before the error, and only a fixed
            ' label is logged.
            Tx.Log(FicLog, "Export - ChargeTampon")
        End Try
    End Sub

    Private Sub chargeComm()

        Try

            ' With no tmp file nomprf is Nothing, which concatenates as an empty string, giving
            ' AdressePRF followed by ".com".
            FicCom = AdressePRF & nomprf & ".com"

            If File.Exists(FicCom) Then
                ' All five comment combos are passed the same profile file; nothing is loaded when
                ' it does not exist.
                Call Ls.chargementcombo(FicCom, ComboBox4)
                Call Ls.chargementcombo(FicCom, ComboBox5)
                Call Ls.chargementcombo(FicCom, ComboBox6)
                Call Ls.chargementcombo(FicCom, ComboBox7)
                Call Ls.chargementcombo(FicCom, ComboBox8)
            End If

        Catch ex As Exception
            Tx.Log(FicLog, "Export - ChargeComm")
        End Try

    End Sub

    Private Sub AjoutComm(ByVal combobox As System.Windows.Forms.ComboBox)

        Try
            ' A text already in the list, or a declined addition, leaves the profile file
            ' untouched.
            If Not combobox.Items.Contains(combobox.Text) Then
                If MessageBox.Show("Le commentaire " & combobox.Text & " n'existe pas dans le profil, voulez-vous l'ajouter ?", "Attention", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                    combobox.Items.Add(combobox.Text)
                    ' The file is rewritten from this one combobox's items after the new text is
                    ' added, then chargeComm passes the rewritten file to all five combos again.
                    EcritComm(combobox)
                    chargeComm()

                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            Tx.Log(FicLog, "Export - AjoutComm")
        End Try

    End Sub

    Private Sub EcritComm(ByVal combobox As System.Windows.Forms.ComboBox)
        Dim i As Integer
        Try
            ' The old file is deleted first and recreated only when there are items, so an empty
            ' list leaves no .com file at all.
            If File.Exists(FicCom) Then Kill(FicCom)
            If combobox.Items.Count > 0 Then
                Tx.creer(FicCom)
                For i = 0 To combobox.Items.Count - 1
                    Tx.ecrire(FicCom, combobox.Items(i))
                Next
            End If
        Catch ex As Exception
            Tx.Log(FicLog, "Export - EcritComm")
        End Try
    End Sub

    Private Sub Numtube()

        Try

            ' Button5 is hidden on every date change, even before the date is complete.
            Button5.Visible = False

            If ComboBox1.Text <> vbNullString Then
                If ComboBox2.Text <> vbNullString Then
                    If ComboBox3.Text <> vbNullString Then
                        ' Once enabled, the tube box is not disabled again here, even if a date
                        ' field is later cleared; only init disables it.
                        If TextBox9.Enabled = False Then
                            TextBox9.Enabled = True
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            Tx.Log(FicLog, "Export - NumTube")
        End Try

    End Sub

    Private Function VerifChamps() As Boolean

        Try

            ' Checks run in order and stop at the first failure, so the user sees one message at a
            ' time; if an exception is thrown, the function returns its default False.
            If TextBox6.Text = vbNullString Then
                MessageBox.Show("Indiquez le nom du patient", "Attention", MessageBoxButtons.OK)
                VerifChamps = False
                Exit Function
            End If

            If TextBox7.Text = vbNullString Then
                MessageBox.Show("Indiquez le prénom du patient", "Attention", MessageBoxButtons.OK)
                VerifChamps = False
                Exit Function
            End If

            ' For 29 February in a non-leap year, GoodForm shows its own message first, followed
            ' by this one.
            If Not GoodForm() Then
                MessageBox.Show("Indiquez une date de naissance correcte", "Attention", MessageBoxButtons.OK)
                VerifChamps = False
                Exit Function
            End If

            If TextBox9.Text = vbNullString Then
                MessageBox.Show("Indiquez un numéro de tube", "Attention", MessageBoxButtons.OK)
                VerifChamps = False
                Exit Function
            End If

            VerifChamps = True

        Catch ex As Exception
            Tx.Log(FicLog, "Export - ChargeTampon")
        End Try

    End Function

    Private Sub chargedate()

        Try

            ComboBox1.Items.Clear()
            ComboBox2.Items.Clear()
            ComboBox3.Items.Clear()

            Dim i As Integer
            Dim j As String

            ' Days and months are zero-padded to two digits, so 5 becomes "05"; this text is what
            ' later reaches the print, the archive line and the P record.
            For i = 1 To 31
                If i.ToString.Length < 2 Then
                    j = "0" & i.ToString
                Else
                    j = i.ToString
                End If
                ComboBox1.Items.Add(j)
            Next

            For i = 1 To 12
                If i.ToString.Length < 2 Then
                    j = "0" & i.ToString
                Else
                    j = i.ToString
                End If
                ComboBox2.Items.Add(j)
            Next

            ' Years are added as integers from 1850 to the current year, the same range GoodForm
            ' accepts.
            For i = 1850 To Now.Year
                ComboBox3.Items.Add(i)
            Next

        Catch ex As Exception
            MessageBox.Show("Erreur de chargement des dates", "Attention", MessageBoxButtons.OK)
            Tx.Log(FicLog, "Export - Chargedate")
        End Try

    End Sub

    Private Function Anneebi(ByVal An As Integer) As Boolean

        Try

            ' Gregorian rule: 2024 and 2000 give True, 2023 and 1900 give False.
            If An Mod 4 = 0 And (An Mod 100 <> 0 Or An Mod 400 = 0) Then
                Anneebi = True
            Else
                Anneebi = False
            End If

        Catch ex As Exception
            Tx.Log(FicLog, "Export - Anneebi")
        End Try

    End Function

    Private Function GoodForm() As Boolean

        Try

            Dim jo As Integer
            Dim mo As Integer
            Dim an As Integer

            ' cpt starts at 1 and each failed check adds 1, so the date is valid only if cpt is
            ' still 1 at the end. Example: 31/04/1990 adds 1 for day 31 in month 4, giving cpt = 2
            ' and a result of False.
            Dim cpt As Integer = 1

            Try
                jo = Integer.Parse(ComboBox1.Text)
                mo = Integer.Parse(ComboBox2.Text)
                an = Integer.Parse(ComboBox3.Text)
            Catch ex As Exception
                GoodForm = False
                Exit Function
            End Try

            If jo > 31 Then cpt = cpt + 1
            If jo < 1 Then cpt = cpt + 1

            If mo > 12 Then cpt = cpt + 1
            If mo < 1 Then cpt = cpt + 1

            If an > Now.Year Then cpt = cpt + 1
            If an < 1850 Then cpt = cpt + 1

            If jo = 31 Then
                If mo = 11 Then cpt = cpt + 1
                If mo = 2 Then cpt = cpt + 1
                If mo = 4 Then cpt = cpt + 1
                If mo = 6 Then cpt = cpt + 1
                If mo = 9 Then cpt = cpt + 1
            End If

            If jo = 30 Then
                If mo = 2 Then cpt = cpt + 1
            End If

            If jo = 29 Then
                If mo = 2 Then
                    ' ComboBox3.Text is converted implicitly to Integer; it already parsed above,
                    ' so this conversion succeeds.
                    If Not Anneebi(ComboBox3.Text) Then
                        MessageBox.Show("verifiez la date", "Attention", MessageBoxButtons.OK)
                        cpt = cpt + 1
                    Else
                        ' A leap-year 29 February returns at once but still fails if an earlier
                        ' range check raised cpt; for example 29/02/2024 gives True.
                        GoodForm = (cpt = 1)
                        Exit Function
                    End If
                End If
            End If

            If cpt = 1 Then
                GoodForm = True
            Else
                GoodForm = False
            End If

        Catch ex As Exception
            MessageBox.Show("Erreur de vérification des dates", "Attention", MessageBoxButtons.OK)
            Tx.Log(FicLog, "Export - VerifDate")
        End Try

    End Function

    Private Function accents(ByVal A As String) As String

        Try

            ' Lowercasing first means only the lowercase forms need replacing; callers then apply
            ' ToUpper, so "Hélène" prints as "HELENE".
            A = A.ToLower
            A = A.Replace("é", "e")
            A = A.Replace("è", "e")
            A = A.Replace("à", "a")
            A = A.Replace("ù", "u")
            A = A.Replace("ê", "e")
            A = A.Replace("ô", "o")

            accents = A

        Catch ex As Exception
            Tx.Log(FicLog, "Export - Accents")
            accents = A
        End Try

    End Function

    Private Function Longueur(ByVal mot As String, ByVal nombre As Integer) As String

        Try

            Dim i As Integer
            Dim ajout As Integer
            Dim nomod As String = Nothing

            ' Shorter text is padded with spaces on the left to exactly nombre characters, and
            ' longer text is cut. Example: ("CD4", 6) gives "   CD4", and ("LYMPHOCYTES", 5) gives
            ' "LYMPH".
            If mot.Length < nombre Then
                ajout = nombre - mot.Length
                For i = 0 To ajout - 1
                    nomod = nomod & " "
                Next
                Longueur = nomod & mot
            Else
                Longueur = mot.Substring(0, nombre)
            End If

        Catch ex As Exception

            Tx.Log(FicLog, "Export - Longueur")
            Longueur = mot

        End Try

    End Function

    Private Sub ImpressionFinale()

        Try

            Dim i As Integer

            Dim FLP As Integer = FreeFile() ' N° de fichier suivant.

            Dim nomPatient As String = TextBox6.Text
            Dim prenomPatient As String = TextBox7.Text

            Dim jour As String = ComboBox1.Text
            Dim mois As String = ComboBox2.Text
            Dim an As String = ComboBox3.Text

            Dim tube As String = TextBox9.Text

            Dim Comm1 As String = ComboBox4.Text
            Dim Comm2 As String = ComboBox5.Text
            Dim Comm3 As String = ComboBox6.Text
            Dim Comm4 As String = ComboBox7.Text
            Dim Comm5 As String = ComboBox8.Text

            Dim Imprimeur As New Process

            ' imprime.txt is a relative path, so it lives in the current working directory; it is
            ' rebuilt from Entete.txt each time, with the patient block appended after that
            ' header.
            If IO.File.Exists("imprime.txt") Then Kill("imprime.txt")

            File.Copy(adresse & "Entete.txt", "imprime.txt")

            FileOpen(FLP, "imprime.txt", OpenMode.Append)

            PrintLine(FLP)
            PrintLine(FLP)
            PrintLine(FLP)
            PrintLine(FLP)

            PrintLine(FLP, "             " & accents(nomPatient).ToUpper & _
            "        " & accents(prenomPatient).ToUpper & _
            "      ")

            PrintLine(FLP)
            PrintLine(FLP)

            PrintLine(FLP, "NE(E) LE " & jour & "/" & mois & "/" & an)

            PrintLine(FLP)
            PrintLine(FLP)

            PrintLine(FLP, "     Tube :   " & accents(tube).ToUpper)

            PrintLine(FLP)
            PrintLine(FLP)

            ' nbrprf is compared numerically; below 15 cells, each cell gets its own line,
            ' followed by a blank line.
            If nbrprf < 15 Then

                For i = 0 To nbrprf - 1

                    PrintLine(FLP, "    " & (Longueur(listeNomCell(i), 20) & " : ") & listeValeurPourcent(i))
                    PrintLine(FLP)

                Next i

            Else

                ' From 15 cells up, row i pairs cell i with cell i + 15. With 20 cells, rows 0 to
                ' 4 hold two cells; for rows 5 to 14, reading index 20 or more throws, and the
                ' inner handler prints cell i alone. Cells past index 29 are not printed.
                For i = 0 To 14

                    Try

                        PrintLine(FLP, "    " & (Longueur(listeNomCell(i), 20) & " : ") & listeValeurPourcent(i) & _
                        "     " & Longueur(listeNomCell(i + 15), 20) & " : " & listeValeurPourcent(i + 15))
                        PrintLine(FLP)
                    Catch

                        Try

                            PrintLine(FLP, "    " & (Longueur(listeNomCell(i), 20) & " : ") & listeValeurPourcent(i))
                            PrintLine(FLP)


                        Catch ex As Exception

                        End Try

                    End Try

                Next i

            End If


            If Comm1 <> vbNullString Then
                PrintLine(FLP, "    " & accents(Comm1).ToUpper)
                PrintLine(FLP)
            End If

            If Comm2 <> vbNullString Then
                PrintLine(FLP, "    " & accents(Comm2).ToUpper)
                PrintLine(FLP)
            End If

            If Comm3 <> vbNullString Then
                PrintLine(FLP, "    " & accents(Comm3).ToUpper)
                PrintLine(FLP)
            End If

            If Comm4 <> vbNullString Then
                PrintLine(FLP, "    " & accents(Comm4).ToUpper)
                PrintLine(FLP)
            End If

            If Comm5 <> vbNullString Then
                PrintLine(FLP, "    " & accents(Comm5).ToUpper)
                PrintLine(FLP)
            End If

            PrintLine(FLP)

            PrintLine(FLP, "Analyses rendues par le logiciel VALVOTRO le  " & DateTime.Now.ToString)

            PrintLine(FLP)
            PrintLine(FLP)

            PrintLine(FLP, "ANALYSES ENVOYEES DU VALVOTRO PAR :   " & Tx.mot(1, "C:\VALVOTRO\UT.db"))

            FileClose(FLP)

            ' fichier names the same relative imprime.txt; the Print verb hands the file to the
            ' shell, and Start returns without waiting for printing to finish.
            Imprimeur.StartInfo.FileName = fichier ' le nom de mon fichier à mettre à l'impression

            Imprimeur.StartInfo.Verb = "Print" ' là c'est mon ordre pour envoyer à l'impression

            Imprimeur.StartInfo.CreateNoWindow = False

            Imprimeur.Start()

        Catch ex As Exception
            ' FileClose with no argument closes every file opened with FileOpen, including FLP if
            ' the error came after it was opened.
            FileClose()
            Tx.Log(FicLog, "Export - ImpressionFinale")
        End Try

    End Sub

    Private Sub sauveResu()

        buffer = Nothing

        Try

            If Not File.Exists(FicArchive) Then
                Tx.creer(FicArchive)
                Tx.Log(FicLog, "creation du fichier base Encours")
            End If

            ' Builds one line of fields separated by |: date, tube, name, first name, day, month,
            ' year, the Tx.lire1 result for the tmp file, the five comments joined by ^, and OPER.
            ' Empty comments still keep their place, so "a" in the first combo alone gives a^^^^.
            buffer = Date.Today & SEP
            buffer = buffer & TextBox9.Text & SEP
            buffer = buffer & TextBox6.Text & SEP & TextBox7.Text & SEP
            buffer = buffer & ComboBox1.Text & SEP & ComboBox2.Text & SEP & ComboBox3.Text & SEP
            buffer = buffer & Tx.lire1(FicTmp) & SEP

            buffer = buffer & ComboBox4.Text & SEP2 & ComboBox5.Text & SEP2 & ComboBox6.Text & SEP2 & ComboBox7.Text & SEP2 & ComboBox8.Text & SEP

            buffer = buffer & OPER

            Tx.ecrire(FicArchive, buffer)
            ' EstSauf is set only after the write returns; on an exception it stays 0, so the save
            ' can be retried.
            EstSauf = 1

            MessageBox.Show("le patient a été sauvegardé", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la sauvegarde ", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Tx.Log(FicLog, "Export - Sauvresu")
        End Try

    End Sub

    Private Sub Exportation()

        ' Field 1 of VALVOTRO.ini is the folder the finished file is moved to; field 2 is passed to
        ' the H record.
        Dim repasil As String = Tx.mot(1, FicOption)
        Dim EmeAdresse As String
        Dim nbrTrames As Integer = 0
        Dim i As Integer
        Dim cellulesVariables As String = Nothing

        Dim nomfic As String
        Dim lesfic() As String

        Dim CmmtPtr(0 To 4) As String
        Dim texteH As String = Tx.mot(2, adresse & "VALVOTRO.ini")
        Dim TraAstm As String = Nothing

        EmeAdresse = creerFiche(1)
        If EmeAdresse Is Nothing Then Exit Sub

        lesfic = EmeAdresse.Split("\"c)
        ' The path is C:\VALVOTRO\name.txt, so splitting on "\" gives "C:", "VALVOTRO" and the file
        ' name at index 2. A deeper folder in creerFiche would shift this index.
        nomfic = lesfic(2)

        CmmtPtr(0) = ComboBox4.Text
        CmmtPtr(1) = ComboBox5.Text
        CmmtPtr(2) = ComboBox6.Text
        CmmtPtr(3) = ComboBox7.Text
        CmmtPtr(4) = ComboBox8.Text

        If iFicOk = 1 Then Exit Sub

        Try

            '*************************************************************************************************

            TraAstm = ASTM.TRAME_H_RESU("VALVOTRO", texteH, "A2.2")
            Call Tx.ecrire(EmeAdresse, TraAstm)
            ' nbrTrames counts the records written so far.
            nbrTrames = nbrTrames + 1
            TraAstm = Nothing

            '*************************************************************************************************

            TraAstm = ASTM.TRAME_P_RESU(TextBox9.Text, TextBox6.Text, TextBox7.Text, ComboBox3.Text, ComboBox2.Text, ComboBox1.Text)
            Call Tx.ecrire(EmeAdresse, TraAstm)
            nbrTrames = nbrTrames + 1
            TraAstm = Nothing

            '*************************************************************************************************

            For i = 0 To nbrprf - 1

                ' Cell codes are joined with ^ in list order, so codes X, Y and Z give "X^Y^Z";
                ' with no cells the string stays Nothing.
                If i = 0 Then
                    cellulesVariables = listeCodeCell(i)
                Else
                    cellulesVariables = cellulesVariables & "^" & listeCodeCell(i)
                End If

            Next

            TraAstm = ASTM.TRAME_OBR_RESU(TextBox9.Text, cellulesVariables)
            Call Tx.ecrire(EmeAdresse, TraAstm)
            nbrTrames = nbrTrames + 1
            TraAstm = Nothing

            '************************************************************************************* OBX !

            For i = 0 To nbrprf - 1

                ' Sequence numbers start at 1. Each record's identifier is the cell code, a dash
                ' and nomprf (code X with profile P gives "X-P"), and its value is
                ' listeValeurPourcent and listeValeurAbs joined by ^.
                TraAstm = ASTM.TRAME_OBX_RESU(i + 1, "NM", listeCodeCell(i) & "-" & nomprf, listeValeurPourcent(i) & "^" & listeValeurAbs(i), OPER)
                Call Tx.ecrire(EmeAdresse, TraAstm)
                nbrTrames = nbrTrames + 1
                TraAstm = Nothing

            Next

            '*************************************************************************************************

            For i = 0 To 4

                ' Non-empty comments are joined with commas in combo order, skipping blanks: "a"
                ' and "c" in the first and third combos give "a,c". TraAstm is Nothing at loop
                ' start, which compares equal to an empty string; with no comments, no C record is
                ' written.
                If CmmtPtr(i) <> vbNullString Then
                    If TraAstm <> vbNullString Then TraAstm = TraAstm & ","
                    TraAstm = TraAstm & CmmtPtr(i)
                End If

            Next

            If TraAstm <> vbNullString Then
                TraAstm = ASTM.TRAME_C_RESU(TraAstm)
                Call Tx.ecrire(EmeAdresse, TraAstm)
                nbrTrames = nbrTrames + 1
                TraAstm = Nothing
            End If

            ' The terminator gets the record count including itself: with 3 cells and no comment,
            ' H, P, OBR and three OBX make 6, so 7 is passed.
            TraAstm = ASTM.TRAME_L_RESU(nbrTrames + 1)
            Call Tx.ecrire(EmeAdresse, TraAstm)
            nbrTrames = nbrTrames + 1
            TraAstm = Nothing

            '*************************************************************************************************

            My.Computer.FileSystem.MoveFile(EmeAdresse, repasil & "\" & nomfic)

            MessageBox.Show("L'exportation des résultats s'est faite correctement", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show("le dossier cible pour l'envoi vers le SIL est inaccessible", "Attention", MessageBoxButtons.OK)
            Tx.Log(FicLog, "Export - Exportation")
        End Try

    End Sub

    Private Function creerFiche(ByVal num As Integer) As String

        Dim horodatage As String = Nothing
        Dim nomfic As String
        Dim ficcol As String

        ' Reset on each call, so a past failure does not block the next export.
        iFicOk = 0

        Try
            ' HH is the 24-hour clock; the loop below adds a counter while a file with this stamp
            ' is still in the folder.
            horodatage = Date.Now.ToString("yyMMddHHmmss")

            ficcol = "C:\VALVOTRO"
            nomfic = ficcol & "\VALVOTRO_" & horodatage & ".txt"

            Try

                While File.Exists(nomfic) = True

                    ' The first collision gives num = 2 and the name VALVOTRO_<stamp>2.txt, then 3,
                    ' and so on until a name is free.
                    num = num + 1

                    nomfic = ficcol & "\VALVOTRO_" & horodatage & num & ".txt"

                End While

                ' A failure here or in the name search lands in the inner handler, which sets
                ' iFicOk and returns Nothing.
                Tx.creer(nomfic)

                creerFiche = nomfic

            Catch ex As Exception

                MessageBox.Show("le dossier cible pour l'envoi vers le SIL est inaccessible", "Attention", MessageBoxButtons.OK)
                Tx.Log(FicLog, "Export - Dossier cible inaccessible")

                iFicOk = 1
                creerFiche = Nothing

            End Try

        Catch ex As Exception
            Tx.Log(FicLog, "CreerFiche")
            creerFiche = Nothing
        End Try


    End Function

    ''' <summary>
    ''' All six date handlers call Numtube, both on selection and on typed text, so the tube box is
    ''' enabled as soon as the last of the three fields is filled, whichever way it is filled.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Call Numtube()
    End Sub

    Private Sub ComboBox3_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.TextChanged
        Call Numtube()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call Numtube()
    End Sub

    Private Sub ComboBox1_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        Call Numtube()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Call Numtube()
    End Sub

    Private Sub ComboBox2_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        Call Numtube()
    End Sub

End Class
