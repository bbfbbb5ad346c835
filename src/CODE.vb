''' <summary>
''' Operator login: finds the personal code in CODE.db (code|short name|full name|O or N) and
''' writes the operator found into UT.db (short name|full name|). UT.db stays empty when no
''' operator is found, which ends the program.
''' </summary>
Public Class CODE

    Dim tx As New textes
    Dim adresse As String = "C:\VALVOTRO\"
    Dim FicCode As String = adresse & "CODE.db"
    Dim FicUT As String = adresse & "UT.db"

    Public AutoriseTout As Boolean

    Private Sub CODE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Nothing
        AutoriseTout = False
        tx.creer(FicUT)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ligne As String

        If TextBox1.Text = "" Then
            MessageBox.Show("Indiquez votre code", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ligne = tx.lignemot(0, TextBox1.Text, FicCode)
        If ligne = Nothing Then
            MessageBox.Show("Code inconnu", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox1.Text = Nothing
            Exit Sub
        End If

        tx.ecrirenouveau(FicUT, tx.mot2(1, ligne) & "|" & tx.mot2(2, ligne) & "|")
        AutoriseTout = (tx.mot2(3, ligne) = "O")
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
