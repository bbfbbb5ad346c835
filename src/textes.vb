' Reads and writes line-based text files through Visual Basic's numbered file I/O, including
' records whose fields are split by a separator such as "|". Each method takes its own number from
' FreeFile and closes the file before returning, so calls share no open state and the caller
' passes the path every time. Fixed-width fields are built with Print, which adds no line end, so
' several calls fill one record. Methods that rewrite a file first read all of it and then delete
' it, recreate it with creer, and refill it with ecrire, which only appends to a file that already
' exists.
Imports System.IO

Public Class textes

    ''' <summary>
    ''' Returns True if any whole line equals mot exactly, with case counted. The loop keeps reading
    ''' after a match, and the file is not checked for existence first.
    ''' </summary>
    Public Function chercher(ByVal nom As String, ByVal mot As String) As Boolean
        Dim n As Integer
        Dim retour As Integer = 0
        n = FreeFile()
        FileOpen(n, nom, OpenMode.Input)
        Do While Not EOF(n)
            If LineInput(n) = mot Then
                retour = 1
            End If
        Loop
        FileClose(n)
        If retour = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Output mode creates the file or truncates it to zero length, leaving an empty file that
    ''' append methods can then fill.
    ''' </summary>
    Public Sub creer(ByVal nom As String)
        Dim n As Integer = FreeFile()
        FileOpen(n, nom, OpenMode.Output)
        FileClose(n)
    End Sub

    ''' <summary>
    ''' Print writes mot with no line terminator, so the next write continues the same line. Append
    ''' mode also creates a missing file, unlike ecrire.
    ''' </summary>
    Public Sub ecrire2(ByVal nom As String, ByVal mot As String)
        Dim n As Integer = FreeFile()
        FileOpen(n, nom, OpenMode.Append)
        Print(n, mot)
        FileClose(n)
    End Sub

    ''' <summary>
    ''' When the file is missing this does nothing at all, so callers must run creer first. Errors
    ''' are shown in a message box and are not passed to the caller.
    ''' </summary>
    Public Sub ecrire(ByVal nom As String, ByVal mot As String)
        Try
            If File.Exists(nom) Then
                Dim n As Integer = FreeFile()
                FileOpen(n, nom, OpenMode.Append)
                PrintLine(n, mot)
                FileClose(n)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Ecrire Fichier: " & nom, MessageBoxButtons.OK)
        End Try
    End Sub

    Public Sub ChargerProg(ByVal CheminProgramme As String, ByVal CheminFichier As String)
        ' Program path and argument are joined with one space. Wait is False, so control returns
        ' at once without waiting for the launched program.
        Shell(CheminProgramme & " " & CheminFichier, vbNormalFocus, False)
    End Sub

    Public Sub ChargerProgMin(ByVal CheminProgramme As String, ByVal CheminFichier As String)
        Shell(CheminProgramme & " " & CheminFichier, vbMinimizedNoFocus, False)
    End Sub

    ''' <summary>
    ''' Counts every line, empty ones included. An empty file gives 0, and trierFichier uses this
    ''' count as its number of rows.
    ''' </summary>
    Public Function NbLignes(ByVal nom As String) As Integer
        Dim n As Integer = FreeFile()
        Dim V As String
        Dim cpt As Integer = 0
        FileOpen(n, nom, OpenMode.Input)
        Do While Not EOF(n)
            V = LineInput(n)
            cpt += 1
        Loop
        FileClose(n)
        Return cpt
    End Function

    ''' <summary>
    ''' Replaces the whole content with texte plus a line end. Any error is discarded.
    ''' </summary>
    Public Sub ecrirenouveau(ByVal nom As String, ByVal texte As String)
        Try
            Dim n As Integer = FreeFile()
            FileOpen(n, nom, OpenMode.Output)
            PrintLine(n, texte)
            FileClose(n)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True when the file has no lines or only empty ones. If any line has text, no Return runs and
    ''' the function yields the Boolean default, False.
    ''' </summary>
    Public Function estvide(ByVal nom As String) As Boolean
        Dim v As String
        Dim n As Integer = FreeFile()
        Dim nb As Integer = 0
        FileOpen(n, nom, OpenMode.Input)
        Do While Not EOF(n)
            v = LineInput(n)
            If v <> "" Then
                nb += 1
            End If
        Loop
        FileClose(n)
        If nb = 0 Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Drops every line that exactly equals ligne, so a, b, a with ligne "a" leaves only b. Kept
    ''' lines go to copie.txt in the current directory, and creer is called first because ecrire
    ''' only appends to an existing file.
    ''' </summary>
    Public Sub supprimmeLigne(ByVal nom As String, ByVal ligne As String)
        Dim n As Integer = FreeFile()
        Dim v As String
        creer("copie.txt")
        FileOpen(n, nom, OpenMode.Input)
        Do While Not EOF(n)
            v = LineInput(n)
            If v <> ligne Then
                ecrire("copie.txt", v)
            End If
        Loop
        FileClose(n)
        ' The original is deleted and the copy takes its name. Only that copy holds the data until
        ' Rename finishes.
        Kill(nom)
        Rename("copie.txt", nom)
    End Sub

    ''' <summary>
    ''' Gives the 1-based number of the first line equal to ligne. With no match it returns the line
    ''' count plus one, so three lines and no match give 4.
    ''' </summary>
    Public Function TrouveNumLigne(ByVal nom As String, ByVal ligne As String) As Integer
        Dim n As Integer = FreeFile
        Dim NumCher As Integer = 1
        FileOpen(n, nom, OpenMode.Input)
        Do While Not EOF(n)
            If ligne = LineInput(n) Then
                Exit Do
            End If
            NumCher += 1
        Loop
        FileClose(n)
        Return NumCher
    End Function

    ''' <summary>
    ''' Returns only the first line, or Nothing when the file does not exist.
    ''' </summary>
    Public Function lire1(ByVal nom As String) As String
        Dim n As Integer = FreeFile()
        Dim La_ligne As String
        If File.Exists(nom) Then
            FileOpen(n, nom, OpenMode.Input)
            La_ligne = LineInput(n)
            FileClose(n)
            Return La_ligne
        Else
            Return Nothing
        End If
    End Function

    Public Function lirex(ByVal nom As String, ByVal NumLigne As Integer) As String
        Dim n As Integer = FreeFile()
        Dim v As String = Nothing
        Dim res As Integer = 0
        If File.Exists(nom) Then
            FileOpen(n, nom, OpenMode.Input)
            Do While Not EOF(n)
                v = LineInput(n)
                res += 1
                If res = NumLigne Then
                    Exit Do
                End If
            Loop
            FileClose(n)
            Return v
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Only the lower-case é, è, à and ù are replaced, and this happens before ToLower. So "École"
    ''' becomes "école", with its accent kept.
    ''' </summary>
    Public Function formatage(ByVal tex As String) As String
        Dim Result As String = tex.Replace("é", "e")
        Result = Result.Replace("è", "e")
        Result = Result.Replace("à", "a")
        Result = Result.Replace("ù", "u")
        Return Result.ToLower
    End Function

    ''' <summary>
    ''' Splits the first line on "|" and returns the field at zero-based index place. For "a|b|" a
    ''' place of 1 gives "b" and 2 gives "". An index past the end returns the path nom instead.
    ''' Returns Nothing when the file is missing or blank.
    ''' </summary>
    Public Function mot(ByVal place As Integer, ByVal nom As String) As String
        Dim n As Integer = FreeFile()
        Dim a, MyAffect As String
        Dim separators() As Char = New Char() {"|"}
        Dim MyList() As String
        If File.Exists(nom) Then
            If estvide(nom) = False Then
                FileOpen(n, nom, OpenMode.Input)
                a = LineInput(n)
                FileClose(n)
                Try
                    MyList = a.Split(separators)
                    MyAffect = MyList(place)
                Catch
                    MyAffect = nom
                End Try
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
        Return MyAffect
    End Function

    ''' <summary>
    ''' Left-aligns mot in a field nombre characters wide and adds "|". With nombre 5, "ab" becomes
    ''' "ab   |" and "abcdefg" becomes "abcde|".
    ''' </summary>
    Public Sub ecrirefixe(ByVal nom As String, ByVal nombre As Integer, ByVal mot As String)
        Dim Pad, diff As Integer
        Dim str As String = Nothing
        If mot.Length < nombre Then
            diff = nombre - mot.Length
            For Pad = 1 To diff
                str += " "
            Next
            ecrire2(nom, mot + str + "|")
        Else
            ecrire2(nom, mot.Substring(0, nombre) + "|")
        End If
    End Sub

    ''' <summary>
    ''' Right-aligns instead, so with nombre 5, "ab" becomes "   ab|". Text that is too long is cut
    ''' the same way.
    ''' </summary>
    Public Sub ecrirefixe2(ByVal nom As String, ByVal nombre As Integer, ByVal mot As String)
        Dim Pad, diff As Integer
        Dim str As String = Nothing
        If mot.Length < nombre Then
            diff = nombre - mot.Length
            For Pad = 1 To diff
                str += " "
            Next
            ecrire2(nom, str + mot + "|")
        Else
            ecrire2(nom, mot.Substring(0, nombre) + "|")
        End If
    End Sub

    ''' <summary>
    ''' Writes the same padded or cut text as ecrirefixe but with no "|", which fits a record's last
    ''' field.
    ''' </summary>
    Public Sub ecrirefixe3(ByVal nom As String, ByVal nombre As Integer, ByVal mot As String)
        Dim Pad, diff As Integer
        Dim str As String = Nothing
        If mot.Length < nombre Then
            diff = nombre - mot.Length
            For Pad = 1 To diff
                str += " "
            Next
            ecrire2(nom, mot + str)
        Else
            ecrire2(nom, mot.Substring(0, nombre))
        End If
    End Sub

    ''' <summary>
    ''' Returns line number place, counted from 1, or the last line when place is out of range.
    ''' Unlike lirex, it also returns Nothing for a file that holds only blank lines.
    ''' </summary>
    Public Function retourLigne(ByVal place As Integer, ByVal nom As String) As String
        Dim n As Integer = FreeFile()
        Dim a As String = Nothing
        Dim cpt As Integer = 0
        If File.Exists(nom) Then
            If estvide(nom) = False Then
                FileOpen(n, nom, OpenMode.Input)
                Do While Not EOF(n)
                    cpt += 1
                    a = LineInput(n)
                    If place = cpt Then
                        Exit Do
                    End If
                Loop
                FileClose(n)
                Return a
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Keeps scanning to the end, so the last line whose field place equals mot wins. With no match
    ''' the function ends without a Return and gives Nothing. A line with too few fields throws.
    ''' Since Nothing equals "" in string comparison, a match on an empty line also gives Nothing.
    ''' </summary>
    Public Function lignemot(ByVal place As Integer, ByVal mot As String, ByVal nom As String) As String
        Dim n As Integer = FreeFile()
        Dim a As String = Nothing
        Dim separators() As Char = New Char() {"|"}
        Dim MyList() As String
        Dim MyAffect As String = Nothing
        If File.Exists(nom) Then
            If estvide(nom) = False Then
                FileOpen(n, nom, OpenMode.Input)
                Do While Not EOF(n)
                    a = LineInput(n)
                    MyList = a.Split(separators)
                    If MyList(place) = mot Then
                        MyAffect = a
                    End If
                Loop
                FileClose(n)
                If MyAffect <> Nothing Then
                    Return MyAffect
                End If
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' nom here is the record text itself, not a path. An index past the end throws.
    ''' </summary>
    Public Function mot2(ByVal place As Integer, ByVal nom As String) As String
        Dim separators() As Char = New Char() {"|"}
        Dim MyList() As String
        MyList = nom.Split(separators)
        Return MyList(place)
    End Function

    ''' <summary>
    ''' Reverses three "/"-separated parts, so "1/2/3" becomes "321" and day/month/year text turns
    ''' into year, month, day, which sorts by text comparison. Text with fewer than two slashes
    ''' throws on the index and is returned unchanged.
    ''' </summary>
    Private Function DateToInteger(ByVal tex As String) As String
        Dim separators() As Char = New Char() {"/"}
        Dim MyList() As String
        Dim result As String
        Try
            MyList = tex.Split(separators)
            result = MyList(2) & MyList(1) & MyList(0)
            DateToInteger = result
        Catch ex As Exception
            DateToInteger = tex
        End Try
    End Function

    Private Function IntegerToDate(ByVal tex As String) As String
        Dim separators() As Char = New Char() {"/"}
        Dim MyList() As String
        Dim result As String
        Try
            tex.Insert(5, "/")
            tex.Insert(8, "/")
            MyList = tex.Split(separators)
            result = MyList(2) & MyList(1) & MyList(0)
            IntegerToDate = result
        Catch ex As Exception
            IntegerToDate = tex
        End Try
    End Function

    ''' <summary>
    ''' Bubble sort on the field at index champ, with each field first passed through DateToInteger
    ''' and compared ignoring case. Neighbours swap when the comparison result equals sens. With
    ''' sens 1, field values "b" then "a" compare to 1 and swap into a, b.
    ''' </summary>
    Public Sub trierFichier(ByVal nom As String, ByVal champ As Integer, ByVal charactere As Char, ByVal sens As Integer)
        ' le sens: 0 c'est egale 1 c'est plus grand et -1 signifie plus petit ou 
        Dim i, j, y As Integer
        Dim nl As Integer = NbLignes(nom)
        ' The column count comes from the first line only. A later line with fewer fields throws
        ' while loading.
        Dim col As Integer = NbSeparateur(nom, charactere) + 1
        Dim n As Integer = FreeFile()
        Dim ligne As String
        ' The bounds are inclusive, so one spare row and one spare column stay unused.
        Dim tableau(nl, col) As String
        Dim echange(col) As String
        Dim separators() As Char = New Char() {charactere}
        Dim MyList() As String
        FileOpen(n, nom, OpenMode.Input)
        For j = 0 To nl - 1
            ligne = LineInput(n)
            MyList = ligne.Split(separators)
            For i = 0 To col - 1
                tableau(j, i) = MyList(i)
            Next
        Next
        FileClose(n)
        ' Always makes nl full passes, with no early stop once the rows are in order.
        For i = 0 To nl - 1
            For j = 0 To nl - 2
                If String.Compare(DateToInteger(tableau(j, champ)), DateToInteger(tableau(j + 1, champ)), True) = sens Then
                    For y = 0 To col - 1
                        echange(y) = tableau(j, y)
                        tableau(j, y) = tableau(j + 1, y)
                        tableau(j + 1, y) = echange(y)
                    Next
                End If
            Next
        Next
        ' Between Kill and the last ecrire the records exist only in tableau. creer must come first
        ' because ecrire appends only to an existing file.
        Kill(nom)
        creer(nom)
        ligne = Nothing
        ' Rejoins exactly col fields per row, so a line that had more fields than the first line
        ' loses its extra fields.
        For j = 0 To nl - 1
            For i = 0 To col - 1
                If i <> col - 1 Then
                    ligne += tableau(j, i) & charactere
                Else
                    ligne += tableau(j, i)
                End If
            Next
            ecrire(nom, ligne)
            ligne = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Counts the separators in the first line only: "a;b;c" gives 2. A missing file makes lire1
    ''' return Nothing, and Split then fails.
    ''' </summary>
    Public Function NbSeparateur(ByVal nom As String, ByVal Charactere As Char) As Integer
        Dim separators() As Char = New Char() {Charactere}
        Dim MyList() As String
        Dim a As String = lire1(nom)
        MyList = a.Split(separators)
        Return (MyList.Length - 1)
    End Function

    ''' <summary>
    ''' Returns the last line, or Nothing when the file is missing or holds only blank lines.
    ''' </summary>
    Public Function retourend(ByVal nom As String) As String
        Dim n As Integer = FreeFile()
        Dim a As String = Nothing
        If File.Exists(nom) Then
            If estvide(nom) = False Then
                FileOpen(n, nom, OpenMode.Input)
                Do While Not EOF(n)
                    a = LineInput(n)
                Loop
                FileClose(n)
                Return a
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Both branches leave an empty file at nom.
    ''' </summary>
    Public Sub initFic(ByVal nom As String)
        If File.Exists(nom) Then
            File.Delete(nom)
            creer(nom)
        Else
            creer(nom)
        End If
    End Sub

    ''' <summary>
    ''' Rotates when the file's creation day-of-month differs from today's. Only Day is compared, so
    ''' a file made on the same day of another month is kept. The previous log goes to nom &amp;
    ''' ".veille", in place of an older one.
    ''' </summary>
    Public Sub Log(ByVal nom As String, ByVal mot As String)
        ' A file created here has today's creation day, so the rotation check below leaves it
        ' alone.
        Try
            If File.Exists(nom) = False Then
                creer(nom)
            End If
            ' And evaluates both sides, but the file exists at this point anyway, so only the day
            ' comparison decides.
            If File.Exists(nom) = True And File.GetCreationTime(nom).Day <> Date.Now.Day Then
                If File.Exists(nom & ".veille") Then File.Delete(nom & ".veille")
                File.Move(nom, nom & ".veille")
                creer(nom)
            End If
            ' The line is appended after any rotation. Any exception is discarded, so a logging
            ' failure never reaches the caller.
            ecrire(nom, mot)
        Catch ex As Exception

        End Try
    End Sub

End Class
