Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' Test bench: a working folder laid out as a new install (each shipped file as the single name
''' C:\VALVOTRO\&lt;file&gt;, as under Mono), private members reached as the program reaches them,
''' and a pilot that answers the modal dialogs and message boxes while a handler waits on them.
''' </summary>
Public Class Banc
    Implements IDisposable

    Public Const Adresse As String = "C:\VALVOTRO\"
    Public ReadOnly Dossier As String
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly erreurs As New List(Of Exception)
    Private ReadOnly reponses As New Queue(Of DialogResult)
    Private ReadOnly actions As New Dictionary(Of Type, Queue(Of Action(Of Form)))
    Private ReadOnly traites As New HashSet(Of Form)
    Private ReadOnly vus As New List(Of Form)
    Private WithEvents minuterie As New Timer With {.Interval = 20}

    Public Sub New()
        Dossier = Path.Combine(Path.GetTempPath(), "valvotro-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dossier)
        For Each f In Directory.GetFiles(Path.Combine(Path.GetDirectoryName(GetType(Banc).Assembly.Location), "VALVOTRO"))
            File.Copy(f, Path.Combine(Dossier, Adresse & Path.GetFileName(f)))
        Next
        Environment.CurrentDirectory = Dossier
        minuterie.Start()
    End Sub

    ''' <summary>Content of C:\VALVOTRO\name, or Nothing.</summary>
    Public Function Lire(ByVal nom As String) As String
        If Not File.Exists(Adresse & nom) Then Return Nothing
        Return File.ReadAllText(Adresse & nom)
    End Function

    Public Sub Ecrire(ByVal nom As String, ByVal texte As String)
        File.WriteAllText(Adresse & nom, texte)
    End Sub

    ''' <summary>The next message box gets this answer (OK when none is queued).</summary>
    Public Sub Repondre(ByVal reponse As DialogResult)
        reponses.Enqueue(reponse)
    End Sub

    ''' <summary>The next time a form of type T is shown modally, this acts on it.</summary>
    Public Sub Quand(Of T As Form)(ByVal action As Action(Of T))
        If Not actions.ContainsKey(GetType(T)) Then actions(GetType(T)) = New Queue(Of Action(Of Form))
        actions(GetType(T)).Enqueue(Sub(f) action(CType(f, T)))
    End Sub

    ''' <summary>Logs in with this code when the login comes up.</summary>
    Public Sub Connexion(ByVal code As String)
        Quand(Of VALVOTRO.CODE)(Sub(f)
                                    f.TextBox1.Text = code
                                    f.Button1.PerformClick()
                                End Sub)
    End Sub

    ''' <summary>Keeps every form shown, so that Dispose can release them, message boxes first.</summary>
    Private Sub Noter()
        For Each f As Form In Application.OpenForms
            If Not vus.Contains(f) Then vus.Add(f)
        Next
    End Sub

    Private Sub minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles minuterie.Tick
        traites.RemoveWhere(Function(f) Not f.Visible)
        Noter()
        For Each f As Form In Application.OpenForms
            If Not f.Visible OrElse Not f.Modal OrElse traites.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                traites.Add(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim r As DialogResult = If(reponses.Count > 0, reponses.Dequeue(), DialogResult.OK)
                f.BeginInvoke(New Action(Sub() f.DialogResult = r))
                Exit For
            ElseIf actions.ContainsKey(f.GetType()) AndAlso actions(f.GetType()).Count > 0 Then
                traites.Add(f)
                Dim action = actions(f.GetType()).Dequeue()
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 action(f)
                                                 traites.Remove(f)
                                             Catch ex As Exception
                                                 erreurs.Add(ex)
                                                 f.Close()
                                             End Try
                                         End Sub))
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Starts the program as My.Application does: Form1 shown, licence and login answered.</summary>
    Public Function Demarrer(Optional ByVal code As String = "1234") As VALVOTRO.Form1
        Quand(Of VALVOTRO.protection)(Sub(f) f.Button1.PerformClick())
        Connexion(code)
        Dim f1 As New VALVOTRO.Form1
        f1.Show()
        Activer(f1)
        Messages.Remove("Clef non validée, vous êtes en période d'essai")
        Return f1
    End Function

    Public Shared Function Appeler(ByVal objet As Object, ByVal nom As String, ParamArray args() As Object) As Object
        Return objet.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(objet, args)
    End Function

    Public Shared Function Champ(ByVal objet As Object, ByVal nom As String) As Object
        Return objet.GetType().GetField(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(objet)
    End Function

    ''' <summary>Presses a key on the form, as the keyboard does.</summary>
    Public Shared Sub Touche(ByVal f As Form, ByVal touches As String)
        For Each c As Char In touches
            Appeler(f, "OnKeyPress", New KeyPressEventArgs(c))
        Next
    End Sub

    <DllImport("libX11")> Private Shared Function XOpenDisplay(ByVal nom As IntPtr) As IntPtr
    End Function
    <DllImport("libX11")> Private Shared Function XSetInputFocus(ByVal d As IntPtr, ByVal w As IntPtr, ByVal revert As Integer, ByVal t As IntPtr) As Integer
    End Function
    <DllImport("libX11")> Private Shared Function XSync(ByVal d As IntPtr, ByVal discard As Boolean) As Integer
    End Function
    Private Shared affichage As IntPtr

    ''' <summary>Gives the form the keyboard focus, which Form.ActiveForm reads where no window manager runs; Nothing leaves no window with it.</summary>
    Public Shared Sub Activer(ByVal f As Form)
        If affichage = IntPtr.Zero Then affichage = XOpenDisplay(IntPtr.Zero)
        XSetInputFocus(affichage, If(f Is Nothing, IntPtr.Zero, f.Handle), 1, IntPtr.Zero)
        XSync(affichage, False)
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        minuterie.Stop()
        Noter()
        vus.Reverse()
        For Each f In vus
            If TypeOf f Is VALVOTRO.Form1 Then CType(f, VALVOTRO.Form1).Timer1.Stop()
            f.Dispose()
        Next
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Directory.Delete(Dossier, True)
        Catch
        End Try
        If erreurs.Count > 0 Then Throw erreurs(0)
    End Sub

End Class
