' Counts cells by keystroke. Each key that matches one of 31 letter labels adds one to that
' label's counter, moves the running total in Label93 and redraws every percentage label. Before
' each counted key, SauvResu writes the visible counters to a temp file as a pipe-separated line,
' and ChargeDernierResu (Button17) reads the last line back to step back one key. Export builds
' one pipe-separated record and writes it to another temp file before the Ex dialog opens.
' Loading, the timer and the user-change menu all show OPE and close the form when UT.db under
' Adresse comes back empty.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The timer tick does nothing while any of Ap, Pr, Op, OPE, Ex or Arch is visible.
    ''' </summary>
    Private tx As textes
    Private Ap As apropos
    Private Pr As Profils
    Private Op As Options
    Private Ex As Export
    Private OPE As CODE
    Private Arch As Archives

    ''' <summary>
    ''' Passed through CDbl in Export as the number of rows to export.
    ''' </summary>
    Private nbrprf As String
    ''' <summary>
    ''' When above 0 and the total reaches this value, each key asks whether to go on; 0 turns the
    ''' check off.
    ''' </summary>
    Private NbrCellMax As Integer

    ''' <summary>
    ''' These lists run in parallel: index i in each of them describes the same row. The key handler
    ''' scans indexes 0 to 30, while saving and loading cover 0 to 29.
    ''' </summary>
    Private listeGroup As ArrayList
    Private listelabelValeur As ArrayList
    Private listelabelLettre As ArrayList
    Private listePourcent As ArrayList
    Private TabLettre As ArrayList
    Private TabCodeSil As ArrayList


    Private Adresse As String
    Private FicLog As String
    Private clef As protection
    ''' <summary>
    ''' One-based index of the reference counter. At 0 the total grows by one per counted key on an
    ''' enabled label. Above 0 the total is copied from that counter, so it equals the reference
    ''' count.
    ''' </summary>
    Private i_Ref100 As Integer
    ''' <summary>
    ''' At 1, a key pressed twice in a row is ignored unless it is the reference letter, and
    ''' sTabTouche tracks the keys seen since the last reference letter.
    ''' </summary>
    Private iSansDoublon As Integer
    ''' <summary>
    ''' Keys accepted since the reference letter was last pressed, with iIndexTabTouche as the next
    ''' free slot.
    ''' </summary>
    Private sTabTouche() As String
    Private iIndexTabTouche As Integer
    Private cCharMem As Char
    ''' <summary>
    ''' Reference letter and its label. While that label shows "0", any other key is refused.
    ''' </summary>
    Private cLettreRef As String
    Private cLabelRef As Label
    Private iRef As Integer

    Private Declare Ansi Function sndPlaySound Lib "WINMM.DLL" Alias "sndPlaySoundA" (ByVal lpszSoundName As String, ByVal uFlags As Integer) As Integer

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label

    ''' <summary>
    ''' Checks run in this order: profile confirmed, repeat filter, reference counted first, maximum
    ''' reached. Only then are the matching labels counted. Any exception is logged and the key is
    ''' dropped.
    ''' </summary>
    Private Sub Key_press(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try

            ReInitTimer()
            ' Read from Label93 on each key, so a reset or reload elsewhere is picked up.
            iRef = Integer.Parse(Label93.Text)
            ' Counting goes on when Button3 reads "Changer". "Valider" means the profile choice is
            ' not confirmed yet, so the key is refused.
            If Button3.Text = "Changer" Then
            Else
                If Button3.Text = "Valider" Then
                    MessageBox.Show("valider votre choix de profil", "Attention", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
            'IDEM
            If iSansDoublon = 1 And cCharMem = e.KeyChar And e.KeyChar <> cLettreRef Then
                ' With iSansDoublon at 1, typing A then A again counts only the first A.
                Exit Sub
            Else
                cCharMem = e.KeyChar
                ' Grows the array by one slot so that the index iIndexTabTouche stays in range.
                ReDim Preserve sTabTouche(iIndexTabTouche + 1)
                ' The reference letter starts a new cycle, so the list of seen keys is emptied.
                If e.KeyChar = cLettreRef Then
                    sTabTouche = Nothing
                    iIndexTabTouche = 0
                End If

                If iSansDoublon = 1 And cCharMem = e.KeyChar And e.KeyChar <> cLettreRef AndAlso Integer.Parse(Label93.Text) <> 0 Then
                    If Not Array.Exists(sTabTouche, Function(item As String) item = cCharMem) Then
                        sTabTouche(iIndexTabTouche) = cCharMem
                        iIndexTabTouche += 1
                    Else
                        Exit Sub
                    End If
                End If
            End If
            'FIN IDEM
            If cLettreRef <> Nothing Then
                ' Until the reference label has been counted at least once, every other key is
                ' refused.
                If Not (e.KeyChar = cLettreRef) And cLabelRef.Text = "0" Then
                    MessageBox.Show("Commencez par compter une cellule de référence", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            ' Declared inside the handler, so it starts at 0 on every key and the check depends
            ' only on iRef equalling NbrCellMax.
            Dim bVerifCellMax As Integer
            ' Example: NbrCellMax 100 and total 100 shows the prompt; answering No drops this key.
            If NbrCellMax > 0 And iRef = NbrCellMax And bVerifCellMax = Nothing Then
                If MessageBox.Show("Vous avez déjà comptés " + NbrCellMax.ToString + " cellules ! Voulez-vous continuer ?", "Attention", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.No Then
                    bVerifCellMax = 1
                    Exit Sub
                Else
                    bVerifCellMax = 2
                End If
            End If

            Dim i As Integer
            Dim j As Integer
            For i = 0 To 30
                ' Compares the key with the first character of the label text. A key matching
                ' several labels counts on each of them.
                If e.KeyChar = ChrW(Asc(listelabelLettre.Item(i).text)) Then
                    SonTouche()
                    ' On a hidden row the sound still plays but nothing is counted or saved.
                    If listeGroup.Item(i).visible = True Then
                        ' Counts are saved only for a key that is counted, before it is applied, so
                        ' the stored line is one keystroke behind. That is why ChargeDernierResu
                        ' subtracts one from the total.
                        SauvResu()
                        ' Text + 1 adds numerically here, so "5" becomes "6".
                        listelabelValeur.Item(i).Text = Integer.Parse(listelabelValeur.Item(i).Text + 1).ToString

                        ' A disabled counter still increments, but it stays out of the total.
                        If listelabelValeur.Item(i).enabled = True Then
                            If i_Ref100 = 0 Then
                                Label93.Text = (iRef + 1).ToString

                            Else
                                ' Example: with i_Ref100 at 3, the total becomes the text of
                                ' counter index 2.
                                Label93.Text = listelabelValeur.Item(i_Ref100 - 1).Text
                            End If
                            iRef = Integer.Parse(Label93.Text)
                        End If
                        'AFFICHAGE POURCENTAGE
                        For j = 0 To 30
                            If listelabelValeur.Item(i).text <> "0" Then
                                ' With no reference (i_Ref100 = 0), j never equals -1, so every
                                ' row gets a percentage of iRef. With a reference, that row shows
                                ' 0 %. A total of 0 also gives 0 %.
                                If (i_Ref100 < 0 Or j <> i_Ref100 - 1) And iRef > 0 Then
                                    listePourcent.Item(j).text = CalculPourcent(Integer.Parse(listelabelValeur.Item(j).Text), iRef).ToString + "  %"
                                Else
                                    listePourcent.Item(j).text = "0" + "  %"
                                End If
                            Else
                                listePourcent.Item(j).text = "0" + "  %"
                            End If
                        Next
                    End If
                End If
            Next
            Exit Sub
        Catch ex As Exception
            tx.Log(FicLog, "Form1-Form1_Load= " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one line with each visible counter, in index order, followed by "|". For example,
    ''' counters 3, 0 and 5 give "3|0|5|".
    ''' </summary>
    Private Sub SauvResu()
        Try
            Dim StrResu As String
            Dim file As String
            Dim i As Integer
            StrResu = Nothing
            file = "C:\VALVOTRO\LANMERO.tmp"
            ' tx.creer is called only when the file is absent.
            If Not System.IO.File.Exists(file) Then
                tx.creer(file)
            End If
            For i = 0 To 29
                If listeGroup.Item(i).visible = True Then
                    StrResu = StrResu & listelabelValeur.Item(i).text & "|"
                End If
            Next
            tx.ecrire(file, StrResu)
        Catch ex As Exception
            tx.Log(FicLog, "Form1-Sauvresu" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the counters from the last saved line, repairs the total, redraws the percentages
    ''' and finally passes the restored line to tx.supprimmeLigne. When the file has a single line,
    ''' init() runs instead.
    ''' </summary>
    Private Sub ChargeDernierResu()
        Try
            Dim strResu, file As String
            Dim i As Integer
            Dim sep() As String
            Dim c() As Char = {"|"c}
            Dim bHorsTotal As Boolean
            file = "C:\VALVOTRO\LANMERO.tmp"
            strResu = Nothing
            If System.IO.File.Exists(file) Then
                If Not (tx.estvide(file)) Then
                    If (tx.NbLignes(file) = 1) Then
                        init()
                    Else
                        strResu = tx.retourend(file)
                        Try
                            ' If the line holds fewer than 30 fields, the index error lands in the
                            ' empty Catch and the remaining labels keep their values.
                            sep = strResu.Split(c)
                            For i = 0 To 29
                                ' A key on a label left out of the total did not add to it.
                                If listelabelValeur.Item(i).text <> sep(i) And Not listelabelValeur.Item(i).enabled Then bHorsTotal = True
                                listelabelValeur.Item(i).text = sep(i)
                            Next
                        Catch
                        End Try
                    End If
                End If
                Try
                    ' Subtracts the one keystroke that the snapshot is behind. With a reference cell
                    ' the total is that cell's count again.
                    If i_Ref100 > 0 Then
                        Label93.Text = listelabelValeur.Item(i_Ref100 - 1).Text
                    ElseIf CDbl(Label93.Text) <> 0 And Not bHorsTotal Then
                        Label93.Text = (Integer.Parse(Label93.Text) - 1).ToString
                    End If
                Catch ex As Exception
                    tx.Log(FicLog, "FORM1 - ChargeDernierResu 1")
                End Try
                Try
                    For i = 0 To 29
                        If listelabelValeur.Item(i).text <> "0" Then
                            ' Uses the repaired total. A zero counter gets a plain "0" with no
                            ' percent sign.
                            listePourcent.Item(i).text = CalculPourcent(Integer.Parse(listelabelValeur.Item(i).Text), Integer.Parse(Label93.Text)).ToString + "  %"
                        Else
                            listePourcent.Item(i).text = "0"
                        End If
                    Next
                Catch ex As Exception
                    tx.Log(FicLog, "FORM1 - ChargeDernierResu 2")
                End Try

                Try
                    tx.supprimmeLigne(file, strResu)
                Catch
                End Try
            End If
        Catch ex As Exception
            tx.Log(FicLog, "Form1-ChargeDernierResu" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The record is profile|row count|total|, followed by group|code|count|percent| for each
    ''' exported row. A row with count 0 is exported only when its TabLettre entry starts with "T".
    ''' For example, counts 30 and 0 with the second entry starting "T" give a row count of 2.
    ''' </summary>
    Private Sub Export()
        Try
            Dim StrToFile As String = Nothing
            Dim Lignes As Integer = 0
            Dim i As Integer
            For i = 0 To CDbl(nbrprf) - 1
                If listelabelValeur.Item(i).text = "0" And TabLettre.Item(i).chars(0) = "T" Then

                    StrToFile = StrToFile & listeGroup.Item(i).text & "|" & TabCodeSil.Item(i) & "|" & listelabelValeur.Item(i).text & "|" & listePourcent.Item(i).text & "|"
                    Lignes = Lignes + 1

                Else
                    ' The text is compared with the number 0, so the comparison is numeric.
                    If listelabelValeur.Item(i).text <> 0 Then

                        StrToFile = StrToFile & listeGroup.Item(i).text & "|" & TabCodeSil.Item(i) & "|" & listelabelValeur.Item(i).text & "|" & listePourcent.Item(i).text & "|"
                        Lignes = Lignes + 1
                    End If
                End If
            Next
            ' The header is added after the loop, since the row count is known only then.
            StrToFile = ComboBox1.Text + "|" + CStr(Lignes) + "|" + Label93.Text + "|" + StrToFile

            ' Any earlier file is removed first. If that fails, it is logged and writing still
            ' goes ahead.
            If System.IO.File.Exists("C:\VALVOTRO\VALVOTRO.tmp") Then
                Try
                    System.IO.File.Delete("C:\VALVOTRO\VALVOTRO.tmp")
                Catch ex As Exception
                    tx.Log(FicLog, "Form1-Export_Sup-tmp" + ex.Message)
                End Try
            End If

            tx.creer("C:\VALVOTRO\VALVOTRO.tmp")
            tx.ecrirenouveau("C:\VALVOTRO\VALVOTRO.tmp", StrToFile)


        Catch ex As Exception
            tx.Log(FicLog, "Form1-Export" + ex.Message)
        End Try
    End Sub

    Private Sub AfficheOpe()
        Try
            ' Shows the result of tx.mot(0, ...) on UT.db under Adresse.
            Label95.Text = tx.mot(0, Adresse + "UT.db")
        Catch ex As Exception
            tx.Log(FicLog, "Form1-AfficheOpe" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' When no dialog is open, a tick shows OPE again. An empty UT.db then closes the form;
    ''' otherwise the label and permissions are refreshed. User actions call ReInitTimer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If Ap.Visible Then : Exit Sub : End If
            If Pr.Visible Then : Exit Sub : End If
            If Op.Visible Then : Exit Sub : End If
            If OPE.Visible Then : Exit Sub : End If
            If Ex.Visible Then : Exit Sub : End If
            If Arch.Visible Then : Exit Sub : End If


            OPE.ShowDialog()
            If tx.estvide(Adresse + "UT.db") Then
                System.IO.File.Delete(Adresse + "UT.db")
                Me.Close()
            End If
            AfficheOpe()
            InitPermissions()
        Catch ex As Exception
            tx.Log(FicLog, "Form1-Timer" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies Encours.sav to &lt;year&gt;.sav in the folder named by the .ini file. This happens
    ''' only when that year's file does not exist yet and the current month is January.
    ''' </summary>
    Private Sub SauvAn()
        Try
            Dim ini As String
            Dim actuelle As DateTime
            ini = Nothing
            ini = tx.mot(0, Adresse + "VALVOTRO.ini")
            actuelle = Now
            If Not (System.IO.File.Exists(ini & "\" & actuelle.Year & ".sav")) Then
                ' The Day test always holds. Month = "01" converts the string to 1, so only the
                ' month limits the copy.
                If (Integer.Parse(actuelle.Day) >= 1 AndAlso actuelle.Month = "01" AndAlso System.IO.File.Exists(ini + "\Encours.sav")) Then
                    System.IO.File.Copy(ini + "\Encours.sav", ini & "\" & actuelle.Year & ".sav")
                End If
            End If
        Catch
            tx.Log(FicLog, "Form1 - SauvAn")
        End Try
    End Sub

    ''' <summary>
    ''' Nothing runs unless the clef dialog reports Essai. ChargeTab runs before init, AfficheOpe
    ''' and InitPermissions. Any exception only shows a message box.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            clef.ShowDialog()
            If clef.Essai Then
                OPE.ShowDialog()
                If tx.estvide(Adresse + "UT.db") Then
                    System.IO.File.Delete(Adresse + "UT.db")
                    Me.Close()
                End If
                ChargeTab()
                init()
                AfficheOpe()
                InitPermissions()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Erreur de chargement de la page", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub SonTouche()
        Try
            ' The Beep fallback runs only if the call throws; a failing return value is ignored.
            sndPlaySound("C:\VALVOTRO\TOUCHE.wav", 3)

        Catch ex As Exception
            Beep()

        End Try

    End Sub


    ''' <summary>
    ''' Steps back one counted key from the saved file.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ChargeDernierResu()
        ReInitTimer()
    End Sub

    ''' <summary>
    ''' Clears the counters, sets the total to 0 and deletes the saved file. A missing file is
    ''' ignored.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        InitTab()
        Label93.Text = "0"
        ReInitTimer()
        Try
            Kill("C:\VALVOTRO\LANMERO.tmp")

            If Me.Button3.Text = "Changer" Then
            End If
        Catch
        End Try
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' verifResu returning True shows the all-zero message and skips the export.
        If verifResu() Then
            MessageBox.Show("Toutes les cellules sont à 0")
        Else
            Export() : Ex.ShowDialog()
            ReInitTimer()
        End If
    End Sub

    Private Sub ProfilsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfilsToolStripMenuItem.Click
        Pr.ShowDialog()
        init()
        ReInitTimer()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Op.ShowDialog()
        ReInitTimer()
    End Sub

    Private Sub ArchivesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivesToolStripMenuItem.Click
        Arch.ShowDialog()
        ReInitTimer()
    End Sub

    Private Sub AideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AideToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(Adresse + "VALVOTRO.pdf")
        Catch ex As Exception
            MessageBox.Show("Impossible d'ouvrir Internet Explorer", "Attention", MessageBoxButtons.OK)
        End Try
        ReInitTimer()

    End Sub


    ''' <summary>
    ''' Follows the same sequence as loading, with init() run again.
    ''' </summary>
    Private Sub ChangerDutilisateurToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangerDutilisateurToolStripMenuItem.Click
        OPE.ShowDialog()
        If tx.estvide(Adresse + "UT.db") Then
            System.IO.File.Delete(Adresse + "UT.db")
            Me.Close()
        End If
        init()
        ReInitTimer()
        AfficheOpe()
        InitPermissions()

    End Sub

    Private Sub AProposToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposToolStripMenuItem1.Click
        Ap.ShowDialog()
        ReInitTimer()
    End Sub

End Class
