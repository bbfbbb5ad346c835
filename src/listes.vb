''' <summary>
''' Fills Windows Forms list boxes and combo boxes from text files read line by line, or from the
''' names of files in a folder that have a given extension, and writes a list box back out through
''' TX. The file loaders share one pattern: clear the control, take a free file number, read lines
''' until EOF, add each line (or a value built from it) and close the file. Errors in these loaders
''' are caught and ignored. AjoutEltListe and SupEltListe add or remove one entry, skip duplicates
''' or missing items, and can show a message box.
''' </summary>
Public Class listes
    Dim TX As New textes


    Sub chargementListe(ByVal nom As String, ByVal liste As System.Windows.Forms.ListBox)
        Try
            ' The control is cleared before the file is opened, so if opening fails it is left
            ' empty rather than holding old items.
            liste.Items.Clear()
            Dim fich As Integer
            ' FreeFile returns a file number that is not in use, so this read does not clash with
            ' other open files.
            fich = FreeFile()
            FileOpen(fich, nom, OpenMode.Input)
            ' EOF is checked before each LineInput, so an empty file adds nothing.
            While EOF(fich) = False
                liste.Items.Add(LineInput(fich))
            End While
            FileClose(fich)
        Catch

        End Try
    End Sub


   
    Sub chargementcombo(ByVal nom As String, ByVal liste As System.Windows.Forms.ComboBox)
        Try
            liste.Items.Clear()
            Dim ligne As String
            Dim fich As Integer
            fich = FreeFile()
            FileOpen(fich, nom, OpenMode.Input)
            While EOF(fich) = False
                ligne = LineInput(fich)
                ' Only a line that equals "ptitblio" exactly is left out of the combo box.
                If ligne <> "ptitblio" Then
                    liste.Items.Add(ligne)
                End If
            End While
            FileClose(fich)
        Catch

        End Try
    End Sub

    Sub chargeNomFichiers(ByVal type As String, ByVal rep As String, ByVal liste As System.Windows.Forms.ComboBox)
        Try
            liste.Items.Clear()
            Dim carac As Char = "."
            Dim ligne As String
            Dim Filenames() As String
            ' GetFiles lists only the files directly inside rep, not those in subfolders.
            Filenames = System.IO.Directory.GetFiles(rep)
            For Each ligne In Filenames
                ' GetExtension returns the extension with its leading dot, so type must include
                ' it, for example ".txt", to match.
                If System.IO.Path.GetExtension(rep & "\" & ligne) = (type) Then
                    ' Dropping as many characters as the type has removes the extension. For
                    ' example, "C:\d\notes.txt" becomes "notes".
                    liste.Items.Add(System.IO.Path.GetFileName(rep & " \ " & ligne.Substring(0, ligne.Length - type.Length)))
                End If
            Next
        Catch ex As System.Exception
        End Try

    End Sub


    Public Sub SupEltListe(ByVal Mot As String, ByVal Liste As System.Windows.Forms.ListBox, ByVal message As Integer)
        Try
            ' VB treats a Nothing string as equal to "", so both a null and an empty Mot skip the
            ' whole method.
            If Mot <> Nothing Then
                ' Contains and Remove compare the items for equality, and Remove deletes only the
                ' first matching item.
                If Liste.Items.Contains(Mot) Then
                    Liste.Items.Remove(Mot)
                    ' A message box appears only when message is 1. Any other value makes the
                    ' method silent.
                    If (message = 1) Then
                        System.Windows.Forms.MessageBox.Show("L'élément a été supprimé", "Attention", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    End If
                Else
                    If (message = 1) Then
                        System.Windows.Forms.MessageBox.Show("L'élément n'est pas dans la liste", "Attention", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                    End If
                End If
            End If
        Catch ex As System.Exception
            ' This warning is shown for any exception, whatever the value of message.
            System.Windows.Forms.MessageBox.Show("Impossible de supprimer l'élément", "Attention", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
        End Try

    End Sub


    Public Sub AjoutEltListe(ByVal Mot As String, ByVal Liste As System.Windows.Forms.ListBox, ByVal message As Integer)
        Try

            If Mot <> Nothing Then
                ' The duplicate check keeps the list free of repeated entries, at least for items
                ' added through this method.
                If Liste.Items.Contains(Mot) = False Then
                    Liste.Items.Add(Mot)
                    If (message = 1) Then
                        System.Windows.Forms.MessageBox.Show("L'élément a été ajouté", "Attention", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    End If
                Else
                    If (message = 1) Then
                        System.Windows.Forms.MessageBox.Show("L'élément est déjà dans la liste", "Attention", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                    End If
                End If
            End If
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show("Impossible d'ajouter l'élément", "Attention", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
        End Try
    End Sub


    Sub chargementListep(ByVal nom As String, ByVal liste As System.Windows.Forms.ListBox, ByVal place As Integer)


        Try
            liste.Items.Clear()
            Dim ligne As String
            Dim fich As Integer
            fich = FreeFile()
            FileOpen(fich, nom, OpenMode.Input)

            While EOF(fich) = False
                ligne = LineInput(fich)
                ' Each line is passed to TX.mot2 together with place. The result is added in file
                ' order, one entry per line.
                liste.Items.Add(TX.mot2(place, ligne))
            End While


            FileClose(fich)
        Catch

        End Try

    End Sub


    Sub ecritureListe(ByVal nom As String, ByVal liste As System.Windows.Forms.ListBox)
        Try
            ' TX.creer runs before any writes. With an empty list, creer is the only call made.
            TX.creer(nom)
            For i As Integer = 0 To liste.Items.Count - 1
                ' Items are written in display order, from index 0 to Count - 1.
                TX.ecrire(nom, liste.Items(i))
            Next
            
        Catch
        End Try
    End Sub

    Sub RecheOccurenceMot(ByVal motRech As String, ByVal place As Integer, ByVal nom As String, ByVal liste As System.Windows.Forms.ListBox)
        '----------------------------------
        'nom: nom du fichier o on fait la recherche
        'mot: mot  chercher
        'liste:liste de sortie
        'place: place du mot dans la chane
        '-----------------------------------
        Try
            liste.Items.Clear()
            Dim ligne As String
            Dim fich As Integer
            fich = FreeFile()
            FileOpen(fich, nom, OpenMode.Input)
            While EOF(fich) = False
                ligne = LineInput(fich)
                ' The whole line, not the extracted value, is added when TX.mot2's result equals
                ' motRech. If no line matches, the list stays empty.
                If motRech = TX.mot2(place, ligne) Then
                    liste.Items.Add(ligne)
                End If
            End While

            FileClose(fich)
        Catch

        End Try


    End Sub


End Class
