''' <summary>
''' Edits counting profiles kept as files in a folder whose path is read from an ini file. A profile
''' is loaded from its pipe-separated .prf file into objprofile, or built empty for a new name. The
''' user edits it one cell at a time through the text boxes and check boxes, and it is written back
''' whole along with a companion .com file of comment lines. The navigation and save buttons first
''' check the shown cell and store it in objprofile before moving or writing. The load, display and
''' save code share objprofile, i_Ref100, the no-duplicate flags and the initialisation gate that
''' keeps NumericUpDown1_ValueChanged idle while the form resets. The profile can also be exported
''' as text to profil.txt and opened through the shell.
''' </summary>
Public Class Profils
    Public Structure cellule
        Dim Numero As Integer
        Dim NomCellule As String
        Dim Touche As String
        Dim CodeSil As String
        Dim Lettre As String
    End Structure
    ''' <summary>
    ''' NombreCellules is the cell count, but TabCellule is dimensioned with that count as its upper
    ''' bound, so it always has one spare slot past the last cell. NbrCelluleMax of 0 means no
    ''' counting limit, which leaves CheckBox3 unchecked.
    ''' </summary>
    Public Structure profile
        Dim NomProfil As String
        Dim NombreCellules As Integer
        Dim TabCellule() As cellule
        Dim NbrCelluleMax As Integer
    End Structure
    Dim ls As New listes
    Dim tx As New textes
    ''' <summary>
    ''' A scratch cell that is reused while building or checking cells. Assigning Nothing to it
    ''' resets every field to its default.
    ''' </summary>
    Dim objCellule As New cellule
    ''' <summary>
    ''' Decides whether sauvProfile appends the SansDoublon line. It is reset to 0 for a new profile
    ''' and copied from iSansDoublon when a file is loaded.
    ''' </summary>
    Dim SansDouble As Integer = 0
    Dim objprofile As New profile
    Dim compteurModif As Integer = 0
    Dim TypeCells As String = "N"
    ''' <summary>
    ''' Is 1 when the loaded .prf carried the SansDoublon line. It sets CheckBox5 whenever the
    ''' reference cell is displayed.
    ''' </summary>
    Dim iSansDoublon As Integer = 0
    Dim nomfichiercom As String
    Dim adresse As String = "C:\VALVOTRO\"
    ''' <summary>
    ''' Stays 0 while init is resetting the controls, so that setting NumericUpDown1 back to 0 does
    ''' not rebuild or resize the profile. It becomes 1 once the reset is done.
    ''' </summary>
    Dim initialisation As Integer = 0
    Dim FicLog As String = adresse & "VALVOTRO.log"

    Dim AdressePRF As String
    ''' <summary>
    ''' Holds the 1-based number of the reference cell, or 0 if there is none. While it is above 0,
    ''' the reference boxes are disabled on every other cell, which keeps at most one reference per
    ''' profile.
    ''' </summary>
    Dim i_Ref100 As Integer = 0

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If compteurModif <> 0 Then
            If (MessageBox.Show("Des modifications ont été faites, vous devez valider avant de quitter pour les confirmer, voulez-vous vraiment quitter ?", "Attention", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes) Then
                Me.Close()
            Else
                Exit Sub

            End If

        End If
        ' Clears the gate before closing so that no value-change handler reacts while the form is
        ' torn down.
        initialisation = 0

        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the profile named in the combo box. A name that is not in the list starts a new
    ''' in-memory profile sized by NumericUpDown1. Nothing is written to disk until the profile is
    ''' saved.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If ComboBox1.Text = Nothing Or ComboBox1.Text = "" Then
            MessageBox.Show(" 1-Choisissez un profil ou donnez un nom à un nouveau profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning, _
                                MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        End If

        If Not (ComboBox1.Items.Contains(ComboBox1.Text)) Then
            MessageBox.Show(" Le profil n'existe pas, il sera créé lors de la validation", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            ListBox1.Items.Clear()
            ChargeNewprofile()

        Else

            If ComboBox1.Text <> Nothing Or ComboBox1.Text = "" Then
                Try
                    ' chargeProfile logs and rethrows, so a bad or missing file falls into the
                    ' outer Catch and shows the message. A failure while reading the comments is
                    ' swallowed separately so that the profile itself stays loaded.
                    chargeProfile(ComboBox1.Text)
                    Try
                        ChargerComm()
                    Catch ex As Exception

                    End Try

                Catch ex As Exception
                    MessageBox.Show(" Le profil n'existe pas, il sera créé lors de la validation", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
                End Try

            End If
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        celluleSuivante("+")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        celluleSuivante("-")

    End Sub

    ''' <summary>
    ''' Saves in a fixed order. The shown cell is checked and copied into objprofile first, so that
    ''' the whole-profile check and the file writes see what is on screen. If either check fails,
    ''' nothing is written.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' With the editor hidden there is no profile loaded or created, so there is nothing to
        ' save.
        If GroupBox1.Visible = False Then Exit Sub

        If VerifCellule() Then
            sauvCellule()
            If verifprofile() Then
                sauvProfile()
                SauvComm()
            End If
        Else

            Exit Sub
        End If

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Suppression du profil
        Try
            If MessageBox.Show("ATTENTION, vous êtes sur le point de supprimer le profil ! " & ComboBox1.Text & ". Voulez-vous vraiment continuer ?", "ATTENTION", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                ' Only the .prf file is removed; a .com file with the same name stays on disk.
                ' init then clears the form and reloads the list of names without the deleted
                ' profile.
                Kill(AdressePRF & "\" & ComboBox1.Text & ".prf")
                init()

            End If
        Catch ex As Exception
            MessageBox.Show(" Le profil a été conservé ", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ls.AjoutEltListe(TextBox5.Text, ListBox1, 0)
        TextBox5.Text = Nothing
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ls.SupEltListe(TextBox5.Text, ListBox1, 0)
        TextBox5.Text = Nothing
    End Sub

    Private Sub Profils_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init()
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with one item per line of the profile's .com file. If no such file exists,
    ''' the list is simply left empty.
    ''' </summary>
    Private Sub ChargerComm()

        Try
            nomfichiercom = objprofile.NomProfil & ".com"
            ListBox1.Items.Clear()
            TextBox5.Text = Nothing

            Dim fp2 As Integer = FreeFile()

            If System.IO.File.Exists(AdressePRF & "\" & nomfichiercom) Then
                FileOpen(fp2, AdressePRF & "\" & nomfichiercom, OpenMode.Input)
                Do While Not EOF(fp2)
                    ListBox1.Items.Add(LineInput(fp2))
                Loop
                FileClose(fp2)
            End If

        Catch
            tx.Log(FicLog, "Profils - ChargerComm")

        End Try
    End Sub

    ''' <summary>
    ''' Puts the form back in its blank state and rebuilds the profile list from the .prf files in
    ''' the profile folder.
    ''' </summary>
    Private Sub init()
        initialisation = 0

        Try
            ' The profile folder is the value tx.mot returns for index 5 of VALVOTRO.ini. If this
            ' fails, AdressePRF keeps its previous value, or stays empty, before the list is
            ' loaded.
            AdressePRF = tx.mot(5, adresse & "VALVOTRO.ini")

        Catch ex As Exception
            MessageBox.Show("Le dossier des profils est inacessible ou il n'existe pas de fichier profil.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ComboBox1.Text = Nothing
        NumericUpDown1.Value = 0
        TextBox4.Text = Nothing
        ls.chargeNomFichiers(".prf", AdressePRF, ComboBox1)
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        i_Ref100 = 0
        TextBox5.Text = Nothing
        ListBox1.Items.Clear()
        ' Assigning Nothing to these structures resets all their fields, so TabCellule no longer
        ' refers to any array until a profile is loaded or created.
        objprofile = Nothing
        objCellule = Nothing


        Button1.Visible = False
        Button2.Visible = False
        Button8.Enabled = False
        Button9.Enabled = False
        GroupBox1.Visible = False
        initialisation = 1


    End Sub

    ''' <summary>
    ''' Reads a profile file into objprofile and shows its first cell. The first line holds
    ''' name|count|four fields per cell|max|, and an optional line reading SansDoublon marks the
    ''' no-duplicate option. Errors are logged and rethrown to the caller.
    ''' </summary>
    Private Sub chargeProfile(ByVal NomDuProfile As String)

        Dim i As Integer

        Dim desProfile As String
        Dim sv As String = Nothing
        Dim nbrcels As Integer = 0

        ' Cell fields start at index 2, after the name and the count. Cell i therefore occupies
        ' indexes 2+4i to 5+4i. With 3 cells that covers indexes 2 to 13, and the maximum is read
        ' at index 14.
        Dim loc As Integer = 2

        Try


            objprofile = Nothing
            objCellule = Nothing
            i_Ref100 = 0
            desProfile = tx.lire1(AdressePRF & "\" & NomDuProfile & ".prf")
            Try
                sv = tx.lirex(AdressePRF & "\" & NomDuProfile & ".prf", 2)
            Catch ex As Exception
                iSansDoublon = 0
            End Try

            If sv = "SansDoublon" Then
                iSansDoublon = 1
            Else
                iSansDoublon = 0
            End If
            SansDouble = iSansDoublon

            objprofile.NomProfil = tx.mot2(0, desProfile)
            objprofile.NombreCellules = tx.mot2(1, desProfile)

            ' Dimensioning with the count as the upper bound gives count+1 slots. Because of this,
            ' index 0 exists even when the count is 0.
            ReDim Preserve objprofile.TabCellule(objprofile.NombreCellules)

            For i = 0 To objprofile.NombreCellules - 1

                objCellule.Numero = i
                objCellule.NomCellule = tx.mot2(loc, desProfile)
                objCellule.Touche = tx.mot2(loc + 1, desProfile)
                objCellule.CodeSil = tx.mot2(loc + 2, desProfile)
                objCellule.Lettre = tx.mot2(loc + 3, desProfile)
                ' Remembers which cell carries the R flag, as a 1-based number, so the reference
                ' boxes can be locked on the other cells.
                If Mid(objCellule.Lettre, 3, 1) = "R" Then
                    i_Ref100 = i + 1
                End If
                objprofile.TabCellule(i) = objCellule
                loc = loc + 4
            Next

            ' A file without a value after the last cell leaves the maximum at 0, which means no
            ' limit.
            Try
                objprofile.NbrCelluleMax = tx.mot2(loc, desProfile)

            Catch ex As Exception
                objprofile.NbrCelluleMax = 0
            End Try
            If objprofile.NbrCelluleMax > 0 Then
                CheckBox3.Checked = True
                NumericUpDown2.Value = objprofile.NbrCelluleMax
            Else
                CheckBox3.Checked = False
                NumericUpDown2.Value = 0
            End If
            If objprofile.NombreCellules > 0 Then
                GroupBox1.Visible = True
                If objprofile.NombreCellules > 1 Then
                    Button1.Visible = True
                End If
            Else
                GroupBox1.Visible = False
            End If
            NumericUpDown1.Value = objprofile.NombreCellules
            TextBox4.Text = 1
            ' The first cell is shown here directly rather than through AfficheCellule. Its
            ' reference handling is repeated below.
            TextBox1.Text = objprofile.TabCellule(0).NomCellule
            TextBox2.Text = objprofile.TabCellule(0).Touche
            TextBox3.Text = objprofile.TabCellule(0).CodeSil
            If Mid(objprofile.TabCellule(0).Lettre, 1, 1) = "T" Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
            If Mid(objprofile.TabCellule(0).Lettre, 2, 1) = "H" Then
                CheckBox2.Checked = True
            Else
                CheckBox2.Checked = False
            End If
            If Mid(objprofile.TabCellule(0).Lettre, 3, 1) = "R" Then
                CheckBox4.Checked = True
                CheckBox4.Enabled = True
                CheckBox5.Enabled = True
                If iSansDoublon = 1 Then
                    CheckBox5.Checked = True
                Else
                    CheckBox5.Checked = False
                End If
            Else
                CheckBox4.Checked = False

                ' The first cell is not the reference, but another cell is, so the reference boxes
                ' are locked for this cell.
                If i_Ref100 > 0 Then
                    CheckBox4.Enabled = False
                    CheckBox5.Enabled = False
                Else
                    CheckBox4.Enabled = True
                    CheckBox5.Enabled = True
                End If
            End If

            Button1.Visible = objprofile.NombreCellules > 1
            Button8.Enabled = True
            Button9.Enabled = True
        Catch ex As Exception
            tx.Log(FicLog, "Profils - ChargerProfils")
            ' The exception is rethrown so that Button7 can tell the user the profile will be
            ' created on save.
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Builds an in-memory profile named after the combo text, with NumericUpDown1.Value empty
    ''' cells numbered from 0, and shows the first one. Any cells already entered for this name are
    ''' discarded.
    ''' </summary>
    Private Sub ChargeNewprofile()
        Dim i As Integer = 0
        i_Ref100 = 0
        SansDouble = 0
        Try


            objprofile = Nothing
            objCellule = Nothing
            objprofile.NomProfil = ComboBox1.Text
            objprofile.NombreCellules = NumericUpDown1.Value
            ReDim Preserve objprofile.TabCellule(objprofile.NombreCellules) 'Les tableaux commencent 0

            For i = 0 To objprofile.NombreCellules - 1

                objCellule.Numero = i
                objCellule.NomCellule = Nothing
                objCellule.Touche = Nothing
                objCellule.CodeSil = Nothing
                objCellule.Lettre = Nothing
                objprofile.TabCellule(i) = objCellule

            Next

            AfficheCellule(0)
            If NumericUpDown1.Value > 1 Then
                Button1.Visible = True
            Else
                Button1.Visible = False
            End If

            If NumericUpDown1.Value > 0 Then
                GroupBox1.Visible = True
            Else
                GroupBox1.Visible = False
            End If

        Catch ex As Exception
            tx.Log(FicLog, "Profils - Chargenewprofils")

        End Try
    End Sub

    ''' <summary>
    ''' The While loop runs at most once and only acts once init has finished. For a new name, each
    ''' change rebuilds the profile empty. For a listed profile, the array is resized to the new
    ''' count.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim i As Integer = 0
        Try
            While initialisation > 0
                If ComboBox1.Text = Nothing Then
                    MessageBox.Show(" 2-Choisissez un profil ou donnez un nom à un nouveau profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning, _
                                        MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
                    Exit Sub
                End If
                If Not (ComboBox1.Items.Contains(ComboBox1.Text)) Then

                    ChargeNewprofile()
                    Exit Sub
                End If


                If ComboBox1.Items.Contains(ComboBox1.Text) Then

                    ' When the count drops, the array is cut to the new size and the view moves to
                    ' the last cell kept. NombreCellules holds the count, as SauvCellule sets it.
                    If NumericUpDown1.Value < objprofile.NombreCellules Then
                        ReDim Preserve objprofile.TabCellule(NumericUpDown1.Value)
                        objprofile.NombreCellules = NumericUpDown1.Value
                        AfficheCellule(objprofile.NombreCellules - 1)
                        Exit Sub
                    End If
                    ' On growth, the slots from the old count up to the new upper bound are
                    ' cleared. For example, going from 3 to 5 clears indexes 3, 4 and 5. The
                    ' displayed cell stays the same.
                    If NumericUpDown1.Value > objprofile.NombreCellules Then
                        ReDim Preserve objprofile.TabCellule(NumericUpDown1.Value)
                        For i = objprofile.NombreCellules To NumericUpDown1.Value
                            objprofile.TabCellule(i).Numero = i
                            objprofile.TabCellule(i).NomCellule = Nothing
                            objprofile.TabCellule(i).Touche = Nothing
                            objprofile.TabCellule(i).CodeSil = Nothing
                            objprofile.TabCellule(i).Lettre = Nothing


                        Next
                        objprofile.NombreCellules = NumericUpDown1.Value
                        AfficheCellule(Integer.Parse(TextBox4.Text) - 1)
                    End If
                End If
                Exit Sub
            End While
        Catch ex As Exception
            tx.Log(FicLog, "Profils - NumericUpDown1.changevalue")
        End Try

    End Sub

    ''' <summary>
    ''' Checks the shown cell's boxes against the rules VerifCellulenum applies to stored cells. The
    ''' shown cell's own index is excluded from the duplicate search. The Catch path falls through
    ''' with no Return, so the function yields False.
    ''' </summary>
    Private Function VerifCellule() As Boolean

        If GroupBox1.Visible = False Then Return (True)

        ' TextBox4 holds the 1-based cell number, so i is the array index that EstPresent skips.
        ' For example, cell 2 is index 1.
        Dim i As Integer = Integer.Parse(TextBox4.Text) - 1

        Try


            If TextBox4.Text = "0" Then
                MessageBox.Show("La cellule a le numéro 0", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If


            If Integer.Parse(TextBox4.Text) > NumericUpDown1.Value Then
                MessageBox.Show("Le numéro de la cellule est supérieur au nombre de cellules", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If TextBox1.Text = Nothing Or TextBox1.Text = "" Then
                MessageBox.Show("Indiquez le nom de la cellule", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If EstPresent(TextBox1.Text, "nomcellule", i) Then
                MessageBox.Show("Le nom de cellule existe déjà dans ce profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If TextBox2.Text = Nothing Or TextBox2.Text = "" Then
                MessageBox.Show("Indiquez la touche de comptage de la cellule", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If EstPresent(TextBox2.Text, "touche", i) Then
                MessageBox.Show("La touche de la cellule existe déjà dans ce profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If TextBox3.Text = Nothing Or TextBox3.Text = "" Then
                MessageBox.Show("Indiquez le code SIL de la cellule", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If EstPresent(TextBox3.Text, "codsil", i) Then
                MessageBox.Show("Le code SIL de la cellule existe déjà dans ce profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            Return (True)

        Catch ex As Exception
            tx.Log(FicLog, "Profils - VerifVellule")

        End Try

    End Function

    ''' <summary>
    ''' Applies the same checks to stored cell i of objprofile and is called by VerifProfile for
    ''' each cell. Numero is the 0-based index, so the first test only fails for a number above the
    ''' count.
    ''' </summary>
    Private Function VerifCellulenum(ByVal i As Integer) As Boolean

        Try


            ' Controle de la cellule N°i du profil 
            objCellule = objprofile.TabCellule(i)
            If objCellule.Numero > NumericUpDown1.Value Then

                MessageBox.Show("Le numéro de la cellule est supérieur au nombre de cellules", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return (False)
            End If

            If objCellule.NomCellule = Nothing Or objCellule.NomCellule = "" Then
                MessageBox.Show("Indiquez le nom de la cellule", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If
            If EstPresent(objCellule.NomCellule, "nomcellule", i) Then
                MessageBox.Show("Le nom de cellule existe déjà dans ce profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If objCellule.Touche = Nothing Or objCellule.Touche = "" Then
                MessageBox.Show("Indiquez la touche de comptage de la cellule", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If EstPresent(objCellule.Touche, "touche", i) Then
                MessageBox.Show("La touche de la cellule existe déjà dans ce profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If
            If objCellule.CodeSil = Nothing Or objCellule.CodeSil = "" Then
                MessageBox.Show("Indiquez le code SIL de la cellule", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If EstPresent(objCellule.CodeSil, "codsil", i) Then
                MessageBox.Show("Le code SIL de la cellule existe déjà dans ce profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            Return (True)

        Catch ex As Exception
            tx.Log(FicLog, "Profils - VerifCellulenum")

        End Try
    End Function

    ''' <summary>
    ''' Returns True if another cell has the given value in the field chosen by elt, which is one of
    ''' nomcellule, codsil, lettre or touche. Index num is skipped. For example, with cells named A,
    ''' B and C, the call (B, nomcellule, 0) returns True at index 1.
    ''' </summary>
    Private Function EstPresent(ByVal nom As String, ByVal elt As String, ByVal num As Integer) As Boolean

        Dim i As Integer

        Try
            i = 0

            ' The loop runs to NombreCellules inclusive, so it also visits the spare slot. That
            ' slot holds empty fields unless a cell was stored there.
            For i = 0 To objprofile.NombreCellules
                If i <> num Then
                    If objprofile.TabCellule(i).NomCellule = nom And elt = "nomcellule" Then
                        Return (True)
                    End If

                    If objprofile.TabCellule(i).CodeSil = nom And elt = "codsil" Then
                        Return (True)
                    End If

                    If objprofile.TabCellule(i).Lettre = nom And elt = "lettre" Then
                        Return (True)
                    End If

                    If objprofile.TabCellule(i).Touche = nom And elt = "touche" Then
                        Return (True)
                    End If
                End If

            Next

            Return (False)

        Catch ex As Exception
            tx.Log(FicLog, "Profils - EstPresent")
        End Try
    End Function

    ''' <summary>
    ''' Copies the shown boxes into slot number-1 of objprofile after resizing the array to the
    ''' current NumericUpDown1 count. It also updates i_Ref100 and SansDouble.
    ''' </summary>
    Private Sub SauvCellule()

        Try


            objprofile.NombreCellules = NumericUpDown1.Value
            ReDim Preserve objprofile.TabCellule(objprofile.NombreCellules)
            Dim i As Integer = Integer.Parse(TextBox4.Text) - 1
            objprofile.TabCellule(i).Numero = i
            objprofile.TabCellule(i).NomCellule = TextBox1.Text
            objprofile.TabCellule(i).Touche = TextBox2.Text
            objprofile.TabCellule(i).CodeSil = TextBox3.Text
            ' Builds the three-character flag. For example, CheckBox1 on, CheckBox2 off and
            ' CheckBox4 on gives TIR, and the cell becomes the reference, so i_Ref100 is set to
            ' i+1.
            If CheckBox1.Checked Then
                If CheckBox2.Checked Then
                    If CheckBox4.Checked Then
                        objprofile.TabCellule(i).Lettre = "THR"
                        i_Ref100 = i + 1
                    Else
                        objprofile.TabCellule(i).Lettre = "THC"
                    End If
                Else
                    If CheckBox4.Checked Then
                        objprofile.TabCellule(i).Lettre = "TIR"
                        i_Ref100 = i + 1
                    Else
                        objprofile.TabCellule(i).Lettre = "TIC"

                    End If
                End If
            Else
                If CheckBox2.Checked Then
                    If CheckBox4.Checked Then
                        objprofile.TabCellule(i).Lettre = "NHR"
                        i_Ref100 = i + 1
                    Else
                        objprofile.TabCellule(i).Lettre = "NHC"
                    End If

                Else
                    If CheckBox4.Checked Then
                        objprofile.TabCellule(i).Lettre = "NIR"
                        i_Ref100 = i + 1
                    Else
                        objprofile.TabCellule(i).Lettre = "NIC"
                    End If
                End If
            End If

            ' Counts saves done with the no-duplicate box checked. Any value above 0 makes
            ' sauvProfile append the "SansDoublon" line. Saving the reference cell with the box
            ' unchecked sets it back to 0.
            If CheckBox5.Checked Then
                SansDouble = SansDouble + 1
            ElseIf CheckBox4.Checked Then
                SansDouble = 0
            End If

        Catch ex As Exception
            tx.Log(FicLog, "Profils - SauvCellule")
        End Try

    End Sub

    ''' <summary>
    ''' Shows cell i (0-based) in the boxes and sets the Next and Previous buttons for its position.
    ''' The reference boxes are locked when another cell is already the reference.
    ''' </summary>
    Private Sub AfficheCellule(ByVal i As Integer)

        Try


            ' Numero.ToString + 1 is added as a number, not joined as text. For example, Numero 2
            ' becomes 3, so the box shows the 1-based number.
            TextBox4.Text = objprofile.TabCellule(i).Numero.ToString + 1
            TextBox1.Text = objprofile.TabCellule(i).NomCellule
            TextBox2.Text = objprofile.TabCellule(i).Touche
            TextBox3.Text = objprofile.TabCellule(i).CodeSil

            If Mid(objprofile.TabCellule(i).Lettre, 1, 1) = "T" Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
            If Mid(objprofile.TabCellule(i).Lettre, 2, 1) = "H" Then
                CheckBox2.Checked = True
            Else
                CheckBox2.Checked = False
            End If
            If Mid(objprofile.TabCellule(i).Lettre, 3, 1) = "R" Then
                CheckBox4.Checked = True
                CheckBox4.Enabled = True
                CheckBox5.Enabled = True
                If iSansDoublon = 1 Then
                    CheckBox5.Checked = True
                Else
                    CheckBox5.Checked = False
                End If
                ' Displaying the reference cell records it again as the reference, as a 1-based
                ' number.
                i_Ref100 = i + 1
            Else
                CheckBox4.Checked = False
                If i_Ref100 > 0 Then
                    CheckBox4.Enabled = False
                    CheckBox5.Enabled = False
                Else
                    CheckBox4.Enabled = True
                    CheckBox5.Enabled = True
                End If
            End If

            ' Next is hidden on the last cell and Previous on the first, so navigation stays
            ' within 1 to the count.
            If TextBox4.Text = NumericUpDown1.Value.ToString Then
                Button1.Visible = False
            Else
                Button1.Visible = True
            End If
            If Integer.Parse(TextBox4.Text) > 1 Then
                Button2.Visible = True
            Else
                Button2.Visible = False
            End If


        Catch ex As Exception
            tx.Log(FicLog, "Profils - AfficheCellule")

        End Try
    End Sub

    ''' <summary>
    ''' Checks that the profile has a name, a count above 0, valid cells for indexes 0 to count-1,
    ''' and a limit whenever CheckBox3 is checked. A logged exception makes the function yield
    ''' False.
    ''' </summary>
    Private Function VerifProfile() As Boolean

        Dim i As Integer

        Try


            If (ComboBox1.Text = Nothing) Or (ComboBox1.Text = "") Then
                MessageBox.Show("Indiquez le nom du profil", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            If NumericUpDown1.Value = 0 Then
                MessageBox.Show("Indiquez un nombre de cellules maximum", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return (False)
            End If

            ' Controle de chaque cellule

            For i = 0 To NumericUpDown1.Value - 1
                If VerifCellulenum(i) = False Then
                    MessageBox.Show(" Problème de paramétrage de la cellule " & i + 1 & " ", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return (False)
                End If
            Next

            If CheckBox3.Checked = True Then
                If NumericUpDown2.Value = 0 Then
                    MessageBox.Show(" Vous avez activé un blocage de comptage, rentrez une valeur max !", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return (False)
                End If
            End If

            Return (True)

        Catch ex As Exception
            tx.Log(FicLog, "Profils - VerifProfile")

        End Try

    End Function

    ''' <summary>
    ''' Rewrites the .prf file from objprofile. For example, a profile P with two cells and no limit
    ''' is written as P|2|A|a|S1|TIC|B|b|S2|NHR|0|, which is the layout chargeProfile reads back.
    ''' </summary>
    Private Sub sauvProfile()
        Dim chaine As String = Nothing
        Dim i As Integer = 0
        Dim nomfic As String

        Try

            With objprofile
                nomfic = AdressePRF & "\" & .NomProfil & ".prf"
                ' Si le profil existe déja on le supprime avant de le créer
                If System.IO.File.Exists(nomfic) Then
                    Kill(nomfic)
                End If

                If CheckBox3.Checked = True Then
                    ' The limit is taken from the form here, not from the loaded value, so
                    ' unchecking CheckBox3 saves 0.
                    objprofile.NbrCelluleMax = CInt(NumericUpDown2.Value)
                Else
                    objprofile.NbrCelluleMax = 0
                End If

                ' Alimentation chaine
                chaine = objprofile.NomProfil
                chaine = chaine & "|" & objprofile.NombreCellules

                For i = 0 To objprofile.NombreCellules - 1

                    chaine = chaine & "|" & objprofile.TabCellule(i).NomCellule
                    chaine = chaine & "|" & objprofile.TabCellule(i).Touche
                    chaine = chaine & "|" & objprofile.TabCellule(i).CodeSil
                    chaine = chaine & "|" & objprofile.TabCellule(i).Lettre
                Next
                chaine = chaine & "|" & objprofile.NbrCelluleMax
                chaine = chaine & "|"

                ' Sauvegarde
                tx.creer(nomfic)
                tx.ecrire2(nomfic, chaine)
                If SansDouble > 0 Then
                    ' SansDoublon goes on its own line after the profile line, which is where
                    ' chargeProfile looks for it.
                    tx.ecrire(nomfic, vbCrLf & "SansDoublon")
                End If

            End With

            MessageBox.Show("Profil sauvegardé", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Information)
            chaine = Nothing

        Catch ex As Exception
            tx.Log(FicLog, "Profils - SauvProfile")
        End Try


    End Sub

    ''' <summary>
    ''' Saves the shown cell and then moves one cell forward for + or back for -. If the shown cell
    ''' fails its check, the move is cancelled and the user stays on it.
    ''' </summary>
    Private Sub celluleSuivante(ByVal sens As String)

        Try

            ' If the count was changed, the array is resized first so that the checks and
            ' SauvCellule work on the new size.
            If objprofile.NombreCellules <> NumericUpDown1.Value Then
                ReDim Preserve objprofile.TabCellule(NumericUpDown1.Value)
            End If

            If VerifCellule() Then

                sauvCellule()
            Else
                Exit Sub
            End If

            ' TextBox4 is 1-based. From cell 3, + calls AfficheCellule(3), which shows cell 4, and
            ' - calls AfficheCellule(1), which shows cell 2.
            If sens = "+" Then
                AfficheCellule(Integer.Parse(TextBox4.Text))
            ElseIf sens = "-" Then
                AfficheCellule(Integer.Parse(TextBox4.Text) - 2)
            End If



            If TextBox4.Text = NumericUpDown1.Value.ToString Then
                Button1.Visible = False
            Else
                Button1.Visible = True
            End If

            If Integer.Parse(TextBox4.Text) > 1 Then
                Button2.Visible = True
            Else
                Button2.Visible = False
            End If



        Catch ex As Exception
            tx.Log(FicLog, "Profils - CelluleSuivante")

        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Copies the selected comment into TextBox5 so that Button6 can remove it.
        TextBox5.Text = ListBox1.SelectedItem
    End Sub

    ''' <summary>
    ''' Rewrites the .com file from ListBox1, one line per item. With an empty list, the old file is
    ''' deleted and no new one is created, so later loads show no comments.
    ''' </summary>
    Private Sub SauvComm()
        Dim i As Integer = 0
        Dim nomfic As String

        Try

            With objprofile
                nomfic = AdressePRF & "\" & .NomProfil & ".com"
                ' Si le profil existe déja on le supprime avant de le créer
                If System.IO.File.Exists(nomfic) Then
                    Kill(nomfic)
                End If
                If ListBox1.Items.Count > 0 Then

                    tx.creer(nomfic)

                    For i = 0 To ListBox1.Items.Count - 1
                        tx.ecrire(nomfic, CStr(ListBox1.Items(i)))
                    Next
                End If
            End With

        Catch ex As Exception
            tx.Log(FicLog, "Profils - SauvComm")
        End Try


    End Sub

    ''' <summary>
    ''' Writes a readable summary of the selected profile to profil.txt in the base folder and opens
    ''' it with the Open shell verb. Any failure ends in a single error message.
    ''' </summary>
    Private Sub extraire()
        Dim fic As String
        Dim i As Integer

        Try


            fic = adresse & "profil.txt"
            Dim p As New Process



            ' Like the load and save code, the fields are read from the file under AdressePRF.
            Dim fichierPrf As String = AdressePRF & "\" & ComboBox1.Text & ".prf"
            ' Fields are read by index with tx.mot, using the positions of the layout sauvProfile
            ' writes: name at index 0 and count at index 1.
            Dim strnom As String = tx.mot(0, fichierPrf)
            Dim strnbr As String = tx.mot(1, fichierPrf)

            tx.initFic(fic)
            tx.ecrire(fic, "Profil : " & strnom)
            tx.ecrire(fic, "")
            tx.ecrire(fic, "Nombre de cellules : " & strnbr)
            tx.ecrire(fic, "")

            ' Together with i = i + 1 at the end of each pass, Step 3 moves four fields per cell.
            ' With 2 cells the loop visits i = 2 and then 6, and stops when 10 exceeds 8.
            For i = 2 To 4 * Integer.Parse(strnbr) Step 3

                tx.ecrire(fic, "Cellule        : " & tx.mot(i, fichierPrf))
                tx.ecrire(fic, "Touche Clavier : " & tx.mot(i + 1, fichierPrf))
                tx.ecrire(fic, "Code SIL       : " & tx.mot(i + 2, fichierPrf))
                Dim lettre As String = tx.mot(i + 3, fichierPrf)
                If Mid(lettre, 1, 1) = "T" Then
                    tx.ecrire(fic, "Envoyer si null: Oui")
                Else
                    tx.ecrire(fic, "Envoyer si null: Non")
                End If
                If Mid(lettre, 2, 1) = "H" Then
                    tx.ecrire(fic, "Exclure du total:Oui")
                Else
                    tx.ecrire(fic, "Exclure du total:Non")
                End If
                If Mid(lettre, 3, 1) = "R" Then
                    tx.ecrire(fic, "Reference 100%:Oui")
                Else
                    tx.ecrire(fic, "Reference 100%:Non")
                End If
                tx.ecrire(fic, "Reference SIL")
                tx.ecrire(fic, "")
                i = i + 1


            Next

            p.StartInfo.FileName = fic
            p.StartInfo.Verb = "Open"
            p.StartInfo.CreateNoWindow = True
            p.Start()

        Catch ex As Exception
            MessageBox.Show("Extraction impossible", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        extraire()
    End Sub

    ''' <summary>
    ''' Unchecking the reference box clears i_Ref100, so the reference boxes are no longer locked
    ''' when the other cells are shown.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.Click
        If CheckBox4.Checked = False Then
            i_Ref100 = 0
        End If

    End Sub
End Class
