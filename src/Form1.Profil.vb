Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub ChargeTab()
        Try

            'Charge les listes contenant les éléments du programme 
            listeGroup.Add(GroupBox1) : listeGroup.Add(GroupBox2) : listeGroup.Add(GroupBox3) : listeGroup.Add(GroupBox4) : listeGroup.Add(GroupBox5)
            listeGroup.Add(GroupBox6) : listeGroup.Add(GroupBox7) : listeGroup.Add(GroupBox8) : listeGroup.Add(GroupBox9) : listeGroup.Add(GroupBox10)
            listeGroup.Add(GroupBox11) : listeGroup.Add(GroupBox12) : listeGroup.Add(GroupBox13) : listeGroup.Add(GroupBox14) : listeGroup.Add(GroupBox15)
            listeGroup.Add(GroupBox16) : listeGroup.Add(GroupBox17) : listeGroup.Add(GroupBox18) : listeGroup.Add(GroupBox19) : listeGroup.Add(GroupBox20)
            listeGroup.Add(GroupBox21) : listeGroup.Add(GroupBox22) : listeGroup.Add(GroupBox23) : listeGroup.Add(GroupBox24) : listeGroup.Add(GroupBox25)
            listeGroup.Add(GroupBox26) : listeGroup.Add(GroupBox27) : listeGroup.Add(GroupBox28) : listeGroup.Add(GroupBox29) : listeGroup.Add(GroupBox30)

            listelabelLettre.Add(Label2) : listelabelLettre.Add(Label3) : listelabelLettre.Add(Label5) : listelabelLettre.Add(Label7) : listelabelLettre.Add(Label9) : listelabelLettre.Add(Label11) : listelabelLettre.Add(Label13) : listelabelLettre.Add(Label15) : listelabelLettre.Add(Label17) : listelabelLettre.Add(Label19) : listelabelLettre.Add(Label21) : listelabelLettre.Add(Label23) : listelabelLettre.Add(Label25) : listelabelLettre.Add(Label27) : listelabelLettre.Add(Label29) : listelabelLettre.Add(Label31) : listelabelLettre.Add(Label33) : listelabelLettre.Add(Label35) : listelabelLettre.Add(Label37) : listelabelLettre.Add(Label39) : listelabelLettre.Add(Label41) : listelabelLettre.Add(Label43) : listelabelLettre.Add(Label45) : listelabelLettre.Add(Label47) : listelabelLettre.Add(Label49) : listelabelLettre.Add(Label51) : listelabelLettre.Add(Label53) : listelabelLettre.Add(Label55) : listelabelLettre.Add(Label57) : listelabelLettre.Add(Label59)

            listelabelValeur.Add(Label1) : listelabelValeur.Add(Label4) : listelabelValeur.Add(Label6) : listelabelValeur.Add(Label8) : listelabelValeur.Add(Label10) : listelabelValeur.Add(Label12) : listelabelValeur.Add(Label14) : listelabelValeur.Add(Label16) : listelabelValeur.Add(Label18) : listelabelValeur.Add(Label20) : listelabelValeur.Add(Label22) : listelabelValeur.Add(Label24) : listelabelValeur.Add(Label26) : listelabelValeur.Add(Label28) : listelabelValeur.Add(Label30) : listelabelValeur.Add(Label32) : listelabelValeur.Add(Label34) : listelabelValeur.Add(Label36) : listelabelValeur.Add(Label38) : listelabelValeur.Add(Label40) : listelabelValeur.Add(Label42) : listelabelValeur.Add(Label44) : listelabelValeur.Add(Label46) : listelabelValeur.Add(Label48) : listelabelValeur.Add(Label50) : listelabelValeur.Add(Label52) : listelabelValeur.Add(Label54) : listelabelValeur.Add(Label56) : listelabelValeur.Add(Label58) : listelabelValeur.Add(Label60)

            listePourcent.Add(Label62) : listePourcent.Add(Label63) : listePourcent.Add(Label64) : listePourcent.Add(Label65) : listePourcent.Add(Label66) : listePourcent.Add(Label67) : listePourcent.Add(Label68) : listePourcent.Add(Label69) : listePourcent.Add(Label70) : listePourcent.Add(Label71) : listePourcent.Add(Label72) : listePourcent.Add(Label73) : listePourcent.Add(Label74) : listePourcent.Add(Label75) : listePourcent.Add(Label76) : listePourcent.Add(Label77) : listePourcent.Add(Label78) : listePourcent.Add(Label79) : listePourcent.Add(Label80) : listePourcent.Add(Label81) : listePourcent.Add(Label82) : listePourcent.Add(Label83) : listePourcent.Add(Label84) : listePourcent.Add(Label85) : listePourcent.Add(Label86) : listePourcent.Add(Label87) : listePourcent.Add(Label88) : listePourcent.Add(Label89) : listePourcent.Add(Label90) : listePourcent.Add(Label91)

            'Charge les listes contenant les données relatives au formulaire
            Dim i As Integer = 0
            ' Runs for i = 0 to 30, so TabLettre and TabCodeSil get 31 entries against 30
            ' controls.
            Do
                TabLettre.Add(0)
                TabCodeSil.Add(0)
                i = i + 1
            Loop Until i > 30 ' 30 est le nombre de cellule possibles(limite supérieure de sécurité).	
        Catch ex As Exception
            tx.Log(FicLog, "Form1-ChargeTab" & ex.Message)
        End Try

    End Sub

    Private Sub InitTab()
        'Initialise les valeur de la listevalvaleur et la listevalpourcent
        Try
            Dim i As Integer = 0
            Do
                listelabelValeur(i).text = "0"
                listePourcent(i).text = "0  %"
                i = i + 1
            Loop Until i = 30
        Catch ex As Exception
            tx.Log(FicLog, "Form1-Inittab" & ex.Message)
        End Try

    End Sub

    Private Function verifResu() As Boolean
        'Verifie s'il reste un résultat à zéro , une sécurité supplémentaire à l'initialisation 
        Try
            Dim i As Integer = 0
            Do
                ' This compares text, so only the exact string "0" counts as zero.
                If listelabelValeur(i).text <> "0" Then
                    Return False
                End If
                i = i + 1
            Loop Until i > 29
            ' When an exception is caught, the function ends without a Return and yields False.
            Return True
        Catch ex As Exception
            tx.Log(FicLog, "Form1-VerifResu" & ex.Message)
        End Try

    End Function

    Private Sub init()
        Try
            Dim i As Integer = 0
            Dim listeGroupAdress() = New GroupBox() {GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6, GroupBox7, GroupBox8, GroupBox9, GroupBox10, GroupBox11, GroupBox12, GroupBox13, GroupBox14, GroupBox15, GroupBox16, GroupBox17, GroupBox18, GroupBox19, GroupBox20, GroupBox21, GroupBox22, GroupBox23, GroupBox24, GroupBox25, GroupBox26, GroupBox27, GroupBox28, GroupBox29, GroupBox30}

            If File.Exists(FicLog) = True Then 'Verifie si seul l'entête est dans le fichier Log		
                tx.initFic(FicLog)
            End If

            FicArchive = tx.mot(0, Adresse & "VALVOTRO.ini") & "\" 'enregistre le nom du dossier Archive à la connection au programme

            ' Hide all 30 boxes first, then show only the first nbrprf. A value above 30 throws
            ' and skips the rest of init, including SauvAn.
            Do
                listeGroupAdress(i).Visible = False
                i = i + 1
            Loop Until i = 30 'cache tout les groupebox
            InitTab() : ' Initialise tout les résultats à zero

            For i = 0 To nbrprf - 1 Step 1
                'rend les groupes visibles suivants le nombre de paires maximum
                listeGroupAdress(i).Visible = True
            Next i

            Try
                AdressePRF = tx.mot(5, Adresse & "VALVOTRO.ini") ' Contient le chemin d'acces complet au dossier des profils
                ls.chargeNomFichiers(".prf", AdressePRF, ComboBox1)
                ' When no profile file is found, Items(0) throws and the message below is shown,
                ' but init carries on.
                ComboBox1.Text = ComboBox1.Items(0)
            Catch ex As Exception
                MessageBox.Show("Le dossier des profils est inaccessible, ou il n'existe pas de fichier Profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                Kill("C:\VALVOTRO\LANMERO.tmp") 'Efface si dial originel ne s'est pas fermé
            Catch
                tx.Log(FicLog, "Form1 - Kill LAMtmp")
            End Try

            Label93.Text = "0"

            If tx.mot(3, Adresse & "VALVOTRO.ini") = "O" Then
                Timer1.Enabled = True
                ' Temps keeps this interval so ReInitTimer can restart the count with the same
                ' length.
                Timer1.Interval = tx.mot(4, Adresse & "VALVOTRO.ini")
                Temps = Timer1.Interval
            Else
                Timer1.Enabled = False
                Temps = 0
            End If

            ' ChrgProfile sets the mode again for each loaded profile.
            iSansDoublon = 0 'remise du compteur à zero, à la transition dial/fichier par lecture/addition
            cCharMem = Nothing
            cLettreRef = Nothing

            SauvAn()
        Catch ex As Exception
            tx.Log(FicLog, "Form1-Init" & ex.Message)
        End Try

    End Sub

    Private Sub InitPermissions()

        If OPE.AutoriseTout = False Then ' Si c'est un simple utilisateur
            MenuStrip1.Items(0).Visible = False ' Vire le menu File
        Else
            If OPE.AutoriseTout = True Then
                MenuStrip1.Items(0).Visible = True ' Affiche le menu File

            End If
        End If
    End Sub

    Private Sub chargeBloc()
        'Rend les groupbox visible suivant le nombre de paires contenue dans le fichier profil et change les proportions de la partie d'affichage du résultat
        Try
            Dim Largeurgrpbox As Integer = 167
            Dim LargeurHorsClient As Integer = 271
            Dim HauteurHorsClient As Integer = 5
            Dim i As Integer = 0
            Dim listeGroupAdress() = New GroupBox() {GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6, GroupBox7, GroupBox8, GroupBox9, GroupBox10, GroupBox11, GroupBox12, GroupBox13, GroupBox14, GroupBox15, GroupBox16, GroupBox17, GroupBox18, GroupBox19, GroupBox20, GroupBox21, GroupBox22, GroupBox23, GroupBox24, GroupBox25, GroupBox26, GroupBox27, GroupBox28, GroupBox29, GroupBox30}
            For i = 0 To nbrprf - 1 Step 1
                listeGroupAdress(i).Visible = True 'rend les groupes visibles suivants le nombre de paires maximum
            Next i

            For i = nbrprf To 29 Step 1
                listeGroupAdress(i).Visible = False 'cache les autres
            Next i

            If nbrprf < 11 Then
                ' Maximum and minimum are set to the same value, which fixes the window size. The
                ' last box of the band gives the width; for example, X = 400 gives 400 + 271 =
                ' 671.
                ActiveForm.MaximumSize = New Size(GroupBox10.Location.X + LargeurHorsClient, 2 * GroupBox10.Location.Y + HauteurHorsClient)
                ActiveForm.MinimumSize = New Size(GroupBox10.Location.X + LargeurHorsClient, 2 * GroupBox10.Location.Y + HauteurHorsClient)
            Else
                If nbrprf < 16 Then
                    ' The Double result is converted to Integer with half-to-even rounding: Y =
                    ' 203 gives 304.5, then 304, plus 5 makes 309.
                    ActiveForm.MaximumSize = New Size(GroupBox15.Location.X + LargeurHorsClient, 1.5 * GroupBox15.Location.Y + HauteurHorsClient)
                    ActiveForm.MinimumSize = New Size(GroupBox15.Location.X + LargeurHorsClient, 1.5 * GroupBox15.Location.Y + HauteurHorsClient)
                Else
                    If nbrprf < 21 Then
                        ActiveForm.MaximumSize = New Size(GroupBox20.Location.X + LargeurHorsClient, 1.4 * GroupBox20.Location.Y + HauteurHorsClient)
                        ActiveForm.MinimumSize = New Size(GroupBox20.Location.X + LargeurHorsClient, 1.4 * GroupBox20.Location.Y + HauteurHorsClient)
                    Else
                        If nbrprf < 26 Then 'largeur grpBox= 167/forme=350 pour du 1.3
                            ActiveForm.MaximumSize = New Size(GroupBox25.Location.X + LargeurHorsClient, 1.3 * GroupBox25.Location.Y + HauteurHorsClient)
                            ActiveForm.MinimumSize = New Size(GroupBox25.Location.X + LargeurHorsClient, 1.3 * GroupBox25.Location.Y + HauteurHorsClient)
                        Else
                            ' With 31 or more categories no size is set, and the loops above have
                            ' already thrown past index 29.
                            If nbrprf < 31 Then
                                ActiveForm.MaximumSize = New Size(GroupBox30.Location.X + LargeurHorsClient, 1.25 * GroupBox30.Location.Y + HauteurHorsClient)
                                ActiveForm.MinimumSize = New Size(GroupBox30.Location.X + LargeurHorsClient, 1.25 * GroupBox30.Location.Y + HauteurHorsClient)
                            End If
                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            tx.Log(FicLog, "Form1-Chargebloc" & ex.Message)
        End Try

    End Sub

    Private Sub ChrgProfile(ByVal fichier As String)
        ' Charge dans les lists relatives à chaque bloc les données concernant le profil, il charge aussi la liste du compteur si elle existe
        ' Actionne ou pas le mode Antidoublon suivant les donnees (sans Doublon) contenues dans la 4ème lignes(index 2) du fichier si elles existent
        Try
            Dim liste As String = tx.lire1(fichier) ' mets le contenu du fichier dans la variable	
            Dim SansDoublon As String = Nothing
            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim l As Integer
            Dim z As Label

            NomPrf = tx.mot2(0, liste) ' contient le nom du profil 
            nbrprf = tx.mot2(1, liste) ' contient le nombre de paires prévu pour le profil

            j = 0 'index de boucle sur l'adresse dans listeGroup
            ' The step is four: the l = l + 3 below plus Next's own +1. With nbrprf = 2, blocks
            ' start at fields 2 and 6, and the loop leaves with l = 10 (nbrprf * 4 + 2), the field
            ' just after the last block.
            For l = 2 To nbrprf * 4 + 1 'sur le nombre de paires prévu par le profil
                listeGroup(j).text = tx.mot2(l, liste)
                listelabelLettre(j).text = tx.mot2(l + 1, liste)
                TabCodeSil(j) = tx.mot2(l + 2, liste)
                TabLettre(j) = tx.mot2(l + 3, liste)
                If TabLettre(j).length > 1 Then ' le modificateur peut être absent donc on teste dans un premier temps sa longueur
                    If TabLettre(j).chars(1) = "H" Then
                        z = listelabelValeur(j)
                        z.Enabled = False
                    End If
                    ' The reference flag is the third character, when there is one.
                    If TabLettre(j).length > 2 AndAlso TabLettre(j).chars(2) = "R" Then
                        ' The index is one-based so that 0 can mean "no reference" (see the
                        ' Changer branch). If several categories carry "R", the last one wins.
                        i_Ref100 = j + 1
                        cLettreRef = listelabelLettre(j).text
                        cLabelRef = listelabelValeur(j)
                    End If
                End If
                l = l + 3 : j = j + 1
            Next

            ' l has left the loop one past the last block, so this reads the field after the
            ' category blocks. With nbrprf = 0 it reads field 2.
            NbrCellMax = tx.mot2(l, liste) 'nombre de cellule occupé dans le compteur

            Try
                SansDoublon = tx.lirex(fichier, 2)
            Catch ex As Exception
                iSansDoublon = 0
            End Try

            ' The comparison is exact and case-sensitive. Any other text, or a failed read, leaves
            ' the mode off.
            If SansDoublon = "SansDoublon" Then
                iSansDoublon = 1
            Else
                iSansDoublon = 0
            End If

        Catch ex As Exception
            tx.Log(FicLog, "Form1-ChargeProfile" & ex.Message)
        End Try

    End Sub

    Private Sub ReInitTimer()
        ' Appellée par l'editiondial pour redémarrer le timer à zero si une addition est enregistrée
        If Temps = 0 Then Exit Sub ' pas de reconnexion après inactivité
        Timer1.Stop()
        Timer1.Interval = Temps ' On set le temps du timer avec le tps rentré dans lanmero
        Timer1.Start()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Me.Close()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Try

            ReInitTimer() 'remise à zero du timer

            ' The button's caption holds the form state: "Valider" loads the chosen profile,
            ' "Changer" goes back to selection.
            If Button3.Text = "Valider" Then

                If tx.estvide(AdressePRF & "\" & ComboBox1.Text & ".prf") = True Then
                    MessageBox.Show("Rien à charger", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                End If

                ' This must run before chargeBloc, which relies on the nbrprf set here.
                ChrgProfile(AdressePRF & "\" & ComboBox1.Text & ".prf") ' Charge le profil dans les listes et retourne l'antidoublon ou pas

                ActiveForm.Text = "VALVOTRO - " & ComboBox1.Text
                chargeBloc()
                ' Counts are reset after the layout changes so no value from the previous profile
                ' stays on screen.
                InitTab()
                InitPermissions()
                Label93.Text = "0"
                ' init deletes this file when going back to profile selection.
                tx.creer("C:\VALVOTRO\LANMERO.tmp")

                ComboBox1.Enabled = False
                Button3.Text = "Changer"

            Else
                If Button3.Text = "Changer" Then
                    ComboBox1.Enabled = True
                    Button3.Text = "Valider"
                    init()

                    ' Re-enables the value labels that an "H" modifier disabled, so the next
                    ' profile starts with all of them active.
                    For i As Integer = 0 To 29 Step 1
                        listelabelValeur(i).enabled = True
                    Next
                    i_Ref100 = 0
                End If
            End If

        Catch ex As Exception
            tx.Log(FicLog, "Form1-Bouton3 Valider" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' CInt rounds half to even: 1 of 8 gives 12.5, shown as 12; 3 of 8 gives 37.5, shown as 38.
    ''' With tot = 0 the division yields NaN or Infinity and CInt throws.
    ''' </summary>
    Private Function CalculPourcent(ByVal x As Integer, ByVal tot As Integer) As Integer
        Return CInt(x / tot * 100)
    End Function

    Private Sub additionBloc(ByVal touche As Char)
        Try
            Dim codeTouche As Integer = Asc(touche) ' code ASCII de la touche enfoncée
            Dim i As Integer = 0
            Do
                ' Every category whose letter matches is incremented, so a letter used twice
                ' counts in both. The match is case-sensitive, and hidden boxes are scanned too.
                If listelabelLettre(i).Text = ChrW(codeTouche) Then
                    listelabelValeur(i).Text = CStr(Integer.Parse(CStr(listelabelValeur(i).Text)) + 1)
                End If
                i = i + 1
            Loop Until i > 29
        Catch ex As Exception
            ' A value that does not parse stops the scan here, so later matching categories are
            ' not incremented.
            tx.Log(FicLog, "Form1-AdditionBloc")
        End Try

    End Sub


End Class
