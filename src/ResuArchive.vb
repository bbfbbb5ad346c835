Imports System.IO
Public Class ResuArchive
    Dim TX As New textes
    Dim phrase As String
    Dim fiche As String
    Dim ligne As Integer
    Dim adresse As String = "C:\VALVOTRO\"
    Dim FicOption As String = adresse & "VALVOTRO.ini"
    Dim FicLog As String = adresse & "VALVOTRO.log"
    ''' <summary>
    ''' patient is a Structure, so Nothing gives a default value whose fields can be assigned at
    ''' once, not a null reference.
    ''' </summary>
    Dim Patients As patient = Nothing
    Private LS As New listes
    Private ASTM As ASTM = New ASTM()

    Public Structure COM

        Dim COM1 As String
        Dim COM2 As String
        Dim COM3 As String
        Dim COM4 As String
        Dim COM5 As String

    End Structure

    Public Structure RESU

        Dim NomCell As String
        Dim CodeCell As String
        Dim VA As String
        Dim PRC As String


    End Structure

    Public Structure dates
        Dim jour As Integer
        Dim mois As Integer
        Dim an As Integer
    End Structure

    Public Structure patient
        Dim nom As String
        Dim prenom As String
        Dim DDN As dates
        Dim numero As String
        Dim DateFait As String
        Dim nbrprf As Integer
        Dim Operateur As String
        Dim resus() As RESU
        Dim profile As String
        Dim Comm As COM

    End Structure

    ''' <summary>
    ''' chargeLigne (through init) must run before ChargeListe, since the report is built from
    ''' Patients.
    ''' </summary>
    Private Sub ResuArchive_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init()
        ChargeListe()


    End Sub


    Private Sub init()

        ListBox1.Items.Clear()
        chargeLigne()

    End Sub

    Private Sub chargeLigne()

        'Chargement de la ligne du patient à partir des données du fichier temp.

        Dim stock As String
        Dim i As Integer
        Dim j As Integer

        Dim separateur() As Char = {"|"c}
        Dim separateur2() As Char = {"^"c}
        Dim tab() As String
        Dim tab2() As String


        Try

            ' tmp.txt holds the line number as word 0 and the data file path as word 1.
            fiche = TX.mot(1, adresse & "tmp.txt")  'On récupère le nom du fichier temporaire

            ligne = TX.mot(0, adresse & "tmp.txt")  'Dans le fichier temporaire, on récupère le numéro de ligne du patient à récupérer à partir du fichier avec les données.

            phrase = TX.retourLigne(ligne, fiche)

            tab = phrase.Split(separateur) 'On sépare la ligne récupérée en un tableau de strings à partir du carctère |

            j = 0

            ' Field layout: 0 date done, 1 tube number, 2 name, 3 first name, 4 to 6 birth day,
            ' month and year, 7 profile, 8 nbrprf. The Integer fields throw on non-numeric text,
            ' which is caught below.
            Patients.nom = TX.mot2(2, phrase)
            Patients.prenom = TX.mot2(3, phrase)
            Patients.numero = TX.mot2(1, phrase)
            Patients.DateFait = TX.mot2(0, phrase)
            Patients.DDN.jour = TX.mot2(4, phrase)
            Patients.DDN.mois = TX.mot2(5, phrase)
            Patients.DDN.an = TX.mot2(6, phrase)
            Patients.profile = TX.mot2(7, phrase)
            Patients.nbrprf = TX.mot2(8, phrase)
            ' The operator is always taken from the last field, whatever the number of cells.
            Patients.Operateur = TX.mot2(tab.GetLength(0) - 1, phrase)

            'Laboucle suivante permet de savoir combien d'analyses ont été effectuées. Elle permet de calculer le nombre de cellules testées.

            For i = 0 To (((tab.GetLength(0) - 3 - 10) / 4) - 1)

                'ReDim Preserve constitue une manière de changer la dimension d'un tableau sans perdre les valeurs déjà ajoutées, en accroissant 
                'le nombre d'éléments dans la tableau.

                ReDim Preserve Patients.resus(i + 1)

                Patients.resus(i).NomCell = TX.mot2(10 + j, phrase)
                Patients.resus(i).CodeCell = TX.mot2(11 + j, phrase)
                Patients.resus(i).VA = TX.mot2(12 + j, phrase)
                Patients.resus(i).PRC = TX.mot2(13 + j, phrase)

                j = j + 4

            Next i

            'Ajout des commentaires

            'System du délimiteur de caractère.

            stock = TX.mot2(tab.GetLength(0) - 2, phrase)

            ' The second-to-last field must hold at least five "^"-separated parts. With fewer,
            ' indexing fails and the whole load ends in the error message.
            tab2 = stock.Split(separateur2)

            Patients.Comm.COM1 = tab2(0)
            Patients.Comm.COM2 = tab2(1)
            Patients.Comm.COM3 = tab2(2)
            Patients.Comm.COM4 = tab2(3)
            Patients.Comm.COM5 = tab2(4)

        Catch ex As Exception
            MessageBox.Show("Problème de chargement du patient", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TX.Log(FicLog, "ResuArchive - ChargeLigne")
        End Try

    End Sub

    Private Sub ChargeListe()

        Dim Fic As String = adresse & "Lst.tmp"

        TX.initFic(Fic)

        ImpressionFinale(Fic)

        LS.chargementListe(Fic, ListBox1)

    End Sub

    Private Sub exportation()

        'Le fichier d'exportation étant déposé sur le I du Serveur pour la partie Biocap, nous avons décidé de mettre le même car le 
        'fichier de travail se marre pour le moment.


        Dim Dossier As String
        Dim texteH As String
        Dim nbrTrames As Integer
        Dim stockageN As String
        Dim Fichier As String         'Fichier où sont recopiés les champs alphanumériques
        Dim i As Integer
        Dim nomfic As String


        Dim separateur() As Char = {"\"c}
        Dim lesfic() As String

        Dim COMMENT(4) As String

        Dim StockA As String

        COMMENT(0) = Patients.Comm.COM1
        COMMENT(1) = Patients.Comm.COM2
        COMMENT(2) = Patients.Comm.COM3
        COMMENT(3) = Patients.Comm.COM4
        COMMENT(4) = Patients.Comm.COM5

        ' Word 1 of VALVOTRO.ini is the export folder, and word 2 is passed to the H record.
        Dossier = TX.mot(1, FicOption)  'On récupère le dossier dans lequel on devra déposer le fichier d'exportation à partir da fichier 
        'de spécif et point info est dans le fichier VALVOTRO.imi

        texteH = TX.mot(2, adresse & "VALVOTRO.ini")

        Fichier = creerFiche(1)
        If Fichier Is Nothing Then Exit Sub

        lesfic = Fichier.Split(separateur)

        ' Splitting on "\" leaves the bare file name in the third part, e.g.
        ' "C:\VALVOTRO\VALVOTRO_x.txt" gives "VALVOTRO_x.txt". This holds only while creerFiche
        ' builds its path exactly one folder deep.
        nomfic = lesfic(2)

        nbrTrames = 0
        stockageN = Nothing

        StockA = Nothing

        Try


            StockA = ASTM.TRAME_H_RESU("VALVOTRO", texteH, "A2.2")

            TX.ecrire(Fichier, StockA)

            nbrTrames = nbrTrames + 1   'REgarde quelle ligne est à copier dans le fichier

            StockA = Nothing

            StockA = ASTM.TRAME_P_RESU(Patients.numero, Patients.nom, Patients.prenom, Patients.DDN.an, Patients.DDN.mois, Patients.DDN.jour)

            TX.ecrire(Fichier, StockA)

            nbrTrames = nbrTrames + 1

            StockA = Nothing

            For i = 0 To Patients.nbrprf - 1

                If i = 0 Then

                    ' Cell codes are joined with "^" for the OBR record.
                    stockageN = Patients.resus(i).CodeCell

                Else

                    stockageN = stockageN & "^" & Patients.resus(i).CodeCell

                End If

            Next i

            StockA = ASTM.TRAME_OBR_RESU(Patients.numero, stockageN)

            TX.ecrire(Fichier, StockA)

            nbrTrames = nbrTrames + 1

            StockA = Nothing

            For i = 0 To (Patients.nbrprf - 1) 'Le patient passe

                ' OBX records are numbered from 1. The value is sent as PRC^VA, and the code is
                ' suffixed with the profile.
                StockA = ASTM.TRAME_OBX_RESU((i + 1), "NM", Patients.resus(i).CodeCell & "-" & Patients.profile, Patients.resus(i).PRC & "^" & Patients.resus(i).VA, Patients.Operateur)

                TX.ecrire(Fichier, StockA)

                nbrTrames = nbrTrames + 1

                StockA = Nothing

            Next i

            For i = 0 To 4

                ' For strings, "<> Nothing" also treats "" as empty. Blank comments are skipped,
                ' and the rest are joined with commas.
                If COMMENT(i) <> Nothing Then

                    If StockA <> Nothing Then

                        StockA = StockA & ","

                    End If

                    StockA = StockA & COMMENT(i)

                End If

            Next i

            ' The C record is written only when at least one comment is present.
            If StockA <> Nothing Then

                StockA = ASTM.TRAME_C_RESU(StockA)

                TX.ecrire(Fichier, StockA)

                nbrTrames = nbrTrames + 1

                StockA = Nothing

            End If

            ' nbrTrames counts the records already written, so the L record gets its own line
            ' number. For example, two cells and no comment write H, P, OBR and two OBX, which is
            ' 5, so L is given 6.
            StockA = ASTM.TRAME_L_RESU(nbrTrames + 1)

            TX.ecrire(Fichier, StockA)

            nbrTrames = nbrTrames + 1

            StockA = Nothing

            ' If the move fails, the message below tells the user, and the file stays in
            ' C:\VALVOTRO.
            My.Computer.FileSystem.MoveFile(Fichier, Dossier & "\" & nomfic)

            MessageBox.Show("L'exportation des résultats s'est faite correctement", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            MessageBox.Show("le dossier cible pour l'envoi vers le SIL est inaccessible", "Attention", MessageBoxButtons.OK)
            TX.Log(FicLog, "ResuArchive - Exportation")

        End Try

    End Sub

    ' Création de la fiche d'exportaion

    Private Function creerFiche(ByVal num As Integer) As String

        Dim horodatage As String
        Dim nomFic As String
        Dim nomRep As String

        ' "HH" is the 24-hour clock, so only runs in the same second share a stamp; the loop
        ' below adds a counter while a file with this stamp is still in the folder.
        horodatage = Now.ToString("yyMMddHHmmss")

        nomRep = "C:\VALVOTRO"

        nomFic = nomRep & "\VALVOTRO_" & horodatage & ".txt"

        Try

            While (File.Exists(nomFic))

                num = num + 1

                ' A clash appends the counter, starting at 2, directly after the stamp, e.g.
                ' VALVOTRO_yyMMddHHmmss2.txt.
                nomFic = nomRep & "\VALVOTRO_" & horodatage & num & ".txt"

            End While

            TX.creer(nomFic)

            creerFiche = nomFic  'La fonction creerFiche renvoie la variable nomFic.

        Catch ex As Exception
            MessageBox.Show("le dossier cible pour l'envoi vers le SIL est inaccessible", "Attention", MessageBoxButtons.OK)

            TX.Log(FicLog, "ResuArchive - CreerFiche")

            creerFiche = Nothing

        End Try


    End Function

    Private Function accents(ByVal A As String) As String

        Dim chaine As String

        Try

            ' Only the listed accented letters are replaced. Others pass through unchanged, and
            ' callers upper-case the result.
            chaine = A.ToLower

            chaine = chaine.Replace("é", "e")
            chaine = chaine.Replace("è", "e")
            chaine = chaine.Replace("à", "a")
            chaine = chaine.Replace("ù", "u")
            chaine = chaine.Replace("ê", "e")
            chaine = chaine.Replace("ô", "o")

            accents = chaine

        Catch ex As Exception

            TX.Log(FicLog, "ResuArchive - accents")

            accents = A

        End Try

    End Function

    Private Function Longueur(ByVal mot As String, ByVal nombre As Integer) As String

        'Etant donné que la longueur du nom des cellules est différente les unes des autres
        'la liste ci-dessous doit être complétée avec des espaces afin d'être étalée.

        Dim compte As Integer
        Dim espace As String

        ' La fonction renvoie une valeur dans la variable Longueur

        Try

            espace = Nothing

            ' Shorter names are padded on the left to "nombre" characters, and longer ones are
            ' cut. For example, "Blastes" with 20 becomes 13 spaces followed by the name.
            If mot.Length < nombre Then

                compte = nombre - mot.Length

                For x As Integer = 0 To compte - 1

                    espace = espace & " "

                Next

                Longueur = espace & mot

                Exit Function

            End If

            Longueur = mot.Substring(0, nombre)

        Catch ex As Exception

            TX.Log(FicLog, "ResuArchive - Longueur")

            Longueur = Nothing

        End Try

    End Function

    Private Sub ImpressionFinale(ByVal fichier As String)

        'On imprime notre résultat dans le fichier passé en paramètre

        Dim x As Integer
        Dim acces As Integer

        Try

            acces = FreeFile()

            ' The file is deleted first because it is then opened in Append mode. For imprime.txt,
            ' the header from Entete.txt is copied in before the report is appended.
            If IO.File.Exists(fichier) Then Kill(fichier)

            If fichier = "imprime.txt" Then

                File.Copy(adresse & "Entete.txt", fichier)

            End If

            FileOpen(acces, fichier, OpenMode.Append, OpenAccess.Default, OpenShare.Default)

            PrintLine(acces)

            PrintLine(acces)

            PrintLine(acces)
            PrintLine(acces)

            PrintLine(acces, ("             " & accents(Patients.nom).ToUpper & "        " & accents(Patients.prenom).ToUpper & "      "))

            PrintLine(acces)

            PrintLine(acces)

            PrintLine(acces, ("NE(E) LE " & Patients.DDN.jour & "/" & Patients.DDN.mois & "/" & Patients.DDN.an))

            PrintLine(acces)

            PrintLine(acces)

            PrintLine(acces, ("     Tube :   " & accents(Patients.numero).ToUpper))

            PrintLine(acces)

            PrintLine(acces)

            If Patients.nbrprf < 15 Then

                For x = 0 To Patients.nbrprf - 1

                    PrintLine(acces, ("    " & Longueur(Patients.resus(x).NomCell, 20) & " : " & Patients.resus(x).PRC))

                    PrintLine(acces)

                Next

            Else

                ' Row x pairs cell x with cell x + 15, so at most 30 cells are shown. When the
                ' right-hand index falls outside the array, the row is printed with one column
                ' instead.
                For x = 0 To 14


                    Try

                        PrintLine(acces, ("    " & Longueur(Patients.resus(x).NomCell, 20) & " : " & Patients.resus(x).PRC & "     " & Longueur(Patients.resus(x + 15).NomCell, 20) & " : " & Patients.resus(x + 15).PRC))

                        PrintLine(acces)

                    Catch ex As Exception

                        Try

                            PrintLine(acces, ("    " & Longueur(Patients.resus(x).NomCell, 20) & " : " & Patients.resus(x).PRC))

                            PrintLine(acces)

                        Catch ex2 As Exception

                        End Try

                    End Try

                Next

            End If

            If Patients.Comm.COM1 <> Nothing Then

                PrintLine(acces, ("    " & accents(Patients.Comm.COM1).ToUpper))

                PrintLine(acces)

            End If

            If Patients.Comm.COM2 <> Nothing Then

                PrintLine(acces, ("    " & accents(Patients.Comm.COM2).ToUpper))

                PrintLine(acces)

            End If

            If Patients.Comm.COM3 <> Nothing Then

                PrintLine(acces, ("    " & accents(Patients.Comm.COM3).ToUpper))

                PrintLine(acces)

            End If

            If Patients.Comm.COM4 <> Nothing Then

                PrintLine(acces, ("    " & accents(Patients.Comm.COM4).ToUpper))

                PrintLine(acces)

            End If

            If Patients.Comm.COM5 <> Nothing Then

                PrintLine(acces, ("    " & accents(Patients.Comm.COM5).ToUpper))

                PrintLine(acces)

            End If

            PrintLine(acces)

            PrintLine(acces, ("Analyses rendues par le logiciel VALVOTRO le  " & Patients.DateFait))

            PrintLine(acces)

            PrintLine(acces, "Analyses éditées par le logiciel VALVOTRO le  " & Now.ToString)

            PrintLine(acces)

            PrintLine(acces, ("ANALYSES ENVOYEES DU VALVOTRO PAR :   " & Patients.Operateur))

            FileClose(acces)

            ' Only imprime.txt is sent to print. Lst.tmp is used only to fill the list box.
            If fichier = "imprime.txt" Then

                TX.ChargerProgMin("C:\WINDOWS\NOTEPAD.EXE /p", fichier)

            End If

        Catch ex As Exception

            FileClose(acces)
            TX.Log(FicLog, "ResuARchive - ImpresionFinale")

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim Fic As String = "imprime.txt"

        TX.initFic(Fic)

        ImpressionFinale(Fic)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        exportation()

    End Sub
End Class
