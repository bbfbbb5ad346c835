Public Class protection


    ''' <summary>
    ''' Code shown to the user and kept in the code file; a key is accepted only when it equals
    ''' calcul of this value.
    ''' </summary>
    Private Nombre As Integer
    ''' <summary>
    ''' Set to 1 when the user quits or trial loading fails, which makes Essai return False unless a
    ''' valid key is already stored.
    ''' </summary>
    Private fin As Integer
    ''' <summary>
    ''' Trial uses remaining as read during test; stays 0 when a key exists or the counter is
    ''' exhausted, so Essai then depends on clefOK alone.
    ''' </summary>
    Private nombreEssai As Integer
    Private accesTexte As textes
    Private resultat As Integer
    ''' <summary>
    ''' Path of the file holding the shown code; nomfich2 holds the accepted key and nomfich3 the
    ''' trial counter.
    ''' </summary>
    Private nomfich1 As String
    Private nomfich2 As String
    Private mailAdresse As String
    Private adresseProtect As String
    Private nomfich3 As String
    Private nomfich4 As String
    Private nomfich5 As String
    Private nomfich6 As String
    Private nomfich7 As String
    Private nomfich8 As String
    Private nomfich9 As String
    Private nomfich10 As String
    Private nomfich11 As String
    ''' <summary>
    ''' Fixed timestamps stamped onto the protection directory and trial files so their dates do not
    ''' reflect when they were really created or changed.
    ''' </summary>
    Private dtime1 As Date
    Private dtime2 As Date
    Private dtime3 As Date

    ''' <summary>
    ''' Builds every file path from the one protection directory, so moving that directory only
    ''' needs the adresseProtect line changed.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        accesTexte = New textes
        adresseProtect = "C:\VALVOTRO\Protection"
        nomfich1 = adresseProtect & "\code.txt"
        nomfich2 = adresseProtect & "\clef.txt"
        nomfich3 = adresseProtect & "\essais.txt"
        nomfich5 = adresseProtect & "\fichier5.txt"
        nomfich6 = adresseProtect & "\fichier6.txt"
        nomfich7 = adresseProtect & "\fichier7.txt"
        nomfich8 = adresseProtect & "\fichier8.txt"
        nomfich9 = adresseProtect & "\fichier9.txt"
        nomfich10 = adresseProtect & "\fichier10.txt"
        nomfich11 = adresseProtect & "\fichier11.txt"
        dtime1 = New Date(2008, 1, 15)
        dtime2 = New Date(2008, 6, 15)
        dtime3 = New Date(2008, 11, 15)
    End Sub

    ''' <summary>
    ''' Closes at once when a valid key is stored; otherwise reuses or creates the code, shows it,
    ''' then runs test to count down the trial. Any exception is swallowed by the outer Catch,
    ''' leaving the form open as it stands.
    ''' </summary>
    Private Sub protection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If clefOK() = False Then
                ' The directory is created before the code file is written, because the file calls
                ' below need it to exist; failures here are ignored and surface later in those
                ' calls.
                If (Not System.IO.Directory.Exists(adresseProtect)) Then
                    Try
                        System.IO.Directory.CreateDirectory(adresseProtect)
                        System.IO.Directory.SetCreationTime(adresseProtect, dtime1)
                        System.IO.Directory.SetLastAccessTime(adresseProtect, dtime3)
                        System.IO.Directory.SetLastWriteTime(adresseProtect, dtime3)
                    Catch ex As Exception
                    End Try
                End If
                ' Reusing the stored code keeps an earlier computed key valid across runs;
                ' regenerating it would invalidate any key already issued for it.
                If System.IO.File.Exists(nomfich1) = True Then
                    Nombre = Integer.Parse(accesTexte.lire1(nomfich1))
                Else
                    Nombre = nombreCree()
                    accesTexte.creer(nomfich1)
                    accesTexte.ecrire(nomfich1, Nombre.ToString)

                End If

                Label1.Text = "le code est : "
                Label3.Text = Nombre.ToString
                test()

            Else
                Me.Close()
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Rnd returns a value in [0, 1), so the result ranges from 10000 to 909999; for example Rnd()
    ''' = 0.5 gives Int(450000 + 10000) = 460000.
    ''' </summary>
    Private Function nombreCree() As Integer
        '===============================================
        'on crée un nombre avec la fonction rnd()
        'le Nombre crée est une partie de la protection de
        'l'application.
        '==============================================
        Try
            Dim validation As Integer
            Randomize()
            validation = Int(Int(900000 * Rnd() + 10000))
            Return validation
        Catch
        End Try

    End Function

    ''' <summary>
    ''' Derives the expected key from a code: for 36000, 36000 / 3.6 = 10000, ln(10000) ≈ 9.21034,
    ''' times 138074 ≈ 1271708.5, truncated to 1271708. For a zero or negative code the logarithm is
    ''' not finite, converting it to Integer throws, and the swallowed exception makes the function
    ''' return 0.
    ''' </summary>
    Public Function calcul(ByVal nombre As Integer) As Integer
        Try
            Return Int(Math.Log(nombre / 3.6) * 138074)
        Catch

        End Try

    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        NumericUpDown1.Value = 0
    End Sub

    ''' <summary>
    ''' Compares the entered number with the key derived from the current code and, on a match,
    ''' saves that key so clefOK succeeds on later runs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If NumericUpDown1.Value = calcul(Nombre) Then

                If System.IO.File.Exists(nomfich2) = False Then
                    Try
                        accesTexte.creer(nomfich2)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, nomfich2, MessageBoxButtons.OK)

                    End Try
                End If
                ' Writes the computed key rather than the control's value; both are equal here,
                ' and the saved text is what clefOK parses back.
                accesTexte.ecrirenouveau(nomfich2, calcul(Nombre).ToString)
                MessageBox.Show("Clef validée", "Attention", MessageBoxButtons.OK)
                Me.Close()
            Else
                ' A wrong key still lets the user through while trial uses remain; with none left
                ' the form stays open and the entry is cleared for another attempt.
                If nombreEssai > 0 Then
                    MessageBox.Show("Clef non validée, vous êtes en période d'essai", "Attention", MessageBoxButtons.OK)
                    Me.Close()
                Else
                    MessageBox.Show("la clef ne vous appartient pas, contactez le fabriquant", "avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    NumericUpDown1.Value = 0
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            System.Diagnostics.Process.Start("http://licences.example/index.php/licences/")
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Builds a mailto URI: the prefix is added only if missing, the subject follows "?", and the
    ''' body follows "&amp;" when a subject exists or "?" otherwise; for a subject "Sujet" and the
    ''' default body the result is mailto:address?subject=Sujet&amp;body=Merci…. Returns False only
    ''' when the shell cannot open the URI.
    ''' </summary>
    Function OpenEmail(ByVal EmailAddress As String, ByVal Subject As String, _
    Optional ByVal Body As String = "Merci d'indiquer le nom du laboratoire et la ville") As Boolean

        OpenEmail = True
        Dim sSubject As String
        sSubject = EmailAddress
        If LCase(Strings.Left(sSubject, 7)) <> "mailto:" Then sSubject = "mailto:" & sSubject
        If Subject <> "" Then sSubject = sSubject & "?subject=" & Subject
        If Body <> "" Then sSubject = sSubject & IIf(Subject = "", "?", "&") & _
        "body=" & Body
        Try
            System.Diagnostics.Process.Start(sSubject)
        Catch
            OpenEmail = False


        End Try

    End Function

    ''' <summary>
    ''' Runs only without a key file. The first run starts the trial at 50 but stores 49, since this
    ''' run counts as one use; later runs show the stored count, then store one less. At 0 nothing
    ''' is shown and nombreEssai stays 0.
    ''' </summary>
    Private Sub test()
        Dim num As Integer
        Try
            If System.IO.File.Exists(nomfich2) = False Then
                If System.IO.File.Exists(nomfich3) = False Then
                    Button4.Visible = True
                    Button4.Text = "Vous avez 50 utilisations gratuites"
                    nombreEssai = 50
                    accesTexte.creer(nomfich3)
                    accesTexte.ecrire(nomfich3, 49)
                    System.IO.File.SetCreationTime(nomfich3, dtime1)   'dest time1
                    System.IO.File.SetLastAccessTime(nomfich3, dtime1)
                    System.IO.File.SetLastWriteTime(nomfich3, dtime1)
                    ' Each extra file is created only if missing, so a rerun never overwrites
                    ' values written on an earlier first run.
                    If (Not System.IO.File.Exists(nomfich5)) Then
                        accesTexte.creer(nomfich5)
                        accesTexte.ecrire(nomfich5, 12248)
                        System.IO.File.SetCreationTime(nomfich5, dtime2)   'dest time2
                        System.IO.File.SetLastAccessTime(nomfich5, dtime2)
                        System.IO.File.SetLastWriteTime(nomfich5, dtime2)
                    End If
                    If (Not System.IO.File.Exists(nomfich6)) Then
                        accesTexte.creer(nomfich6)
                        accesTexte.ecrire(nomfich6, 2008)
                        System.IO.File.SetCreationTime(nomfich6, dtime1)   'dest time1
                        System.IO.File.SetLastAccessTime(nomfich6, dtime1)
                        System.IO.File.SetLastWriteTime(nomfich6, dtime1)
                    End If
                    If (Not System.IO.File.Exists(nomfich7)) Then
                        accesTexte.creer(nomfich7)
                        accesTexte.ecrire(nomfich7, 7259)
                        System.IO.File.SetCreationTime(nomfich7, dtime3)   'dest time3
                        System.IO.File.SetLastAccessTime(nomfich7, dtime3)
                        System.IO.File.SetLastWriteTime(nomfich7, dtime3)
                    End If
                    If (Not System.IO.File.Exists(nomfich8)) Then
                        accesTexte.creer(nomfich8)
                        accesTexte.ecrire(nomfich8, 159877412)
                        System.IO.File.SetCreationTime(nomfich8, dtime1)   'dest time1
                        System.IO.File.SetLastAccessTime(nomfich8, dtime1)
                        System.IO.File.SetLastWriteTime(nomfich8, dtime1)
                    End If
                    If (Not System.IO.File.Exists(nomfich9)) Then
                        accesTexte.creer(nomfich9)
                        accesTexte.ecrire(nomfich9, 968746546)
                        System.IO.File.SetCreationTime(nomfich9, dtime1)   'dest time1
                        System.IO.File.SetLastAccessTime(nomfich9, dtime1)
                        System.IO.File.SetLastWriteTime(nomfich9, dtime1)
                    End If
                    If (Not System.IO.File.Exists(nomfich10)) Then
                        accesTexte.creer(nomfich10)
                        accesTexte.ecrire(nomfich10, 9)
                        System.IO.File.SetCreationTime(nomfich10, dtime2)   'dest time2
                        System.IO.File.SetLastAccessTime(nomfich10, dtime2)
                        System.IO.File.SetLastWriteTime(nomfich10, dtime2)
                    End If
                    If (Not System.IO.File.Exists(nomfich11)) Then
                        accesTexte.creer(nomfich11)
                        accesTexte.ecrire(nomfich11, 52)
                        System.IO.File.SetCreationTime(nomfich11, dtime3)   'dest time3
                        System.IO.File.SetLastAccessTime(nomfich11, dtime3)
                        System.IO.File.SetLastWriteTime(nomfich11, dtime3)
                    End If
                Else
                    ' The counter file must contain an integer; a parse failure lands in the
                    ' Catch, which ends the session through fin.
                    num = Integer.Parse(accesTexte.lire1(nomfich3))
                    If num > 0 Then
                        Button4.Visible = True
                        Button4.Text = "Il vous reste " & num & " utilisations"
                        nombreEssai = num
                        accesTexte.ecrirenouveau(nomfich3, num - 1)
                        ' The timestamps are reset after each rewrite because writing the counter
                        ' updates its last-write time.
                        System.IO.File.SetCreationTime(nomfich3, dtime1)   'dest time1
                        System.IO.File.SetLastAccessTime(nomfich3, dtime1)
                        System.IO.File.SetLastWriteTime(nomfich3, dtime1)
                    End If

                End If
            End If
        Catch
            MessageBox.Show("Erreur de chargement de la demande de clef", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Marks the session as ended so Essai refuses access even if trial uses were loaded
            ' before the failure.
            fin = 1
            Me.Close()
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        fin = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Priority order: a valid stored key always grants access, then an explicit quit or load
    ''' failure denies it, and otherwise access follows the trial uses loaded by test.
    ''' </summary>
    Public Function Essai() As Boolean
        Dim essaiRestant As Integer
        essaiRestant = nombreEssai
        If clefOK() = True Then
            Return True
        ElseIf fin = 1 Then
            Return False

        Else

            If essaiRestant > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' True only when both files exist and the stored key equals calcul of the stored code; every
    ''' other path reaches End Function, which returns the Boolean default False. A non-integer in
    ''' either file throws to the caller.
    ''' </summary>
    Public Function clefOK() As Boolean
        If System.IO.File.Exists(nomfich2) = True Then
            If System.IO.File.Exists(nomfich1) = True Then
                If Integer.Parse(accesTexte.lire1(nomfich2)) = calcul(Integer.Parse(accesTexte.lire1(nomfich1))) Then
                    Return True
                End If
            End If

        End If

    End Function

    ''' <summary>
    ''' Copies the displayed code so the user can paste it when asking for a key.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Clipboard.SetDataObject(Label3.Text)
    End Sub
End Class
