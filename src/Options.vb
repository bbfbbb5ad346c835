''' <summary>
''' Edits the one line of VALVOTRO.ini: archive folder|SIL folder|H record text|O/N inactivity
''' login|its delay in milliseconds|profile folder.
''' </summary>
Public Class Options

    ''' <summary>
    ''' Reads and writes the settings file through the helper's mot and ecrirenouveau calls, always
    ''' with the fixed path held in FicOption.
    ''' </summary>
    Dim tx As New textes
    Dim FicOption As String = "C:\VALVOTRO\VALVOTRO.ini"

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = tx.mot(0, FicOption)
        TextBox2.Text = tx.mot(1, FicOption)
        TextBox3.Text = tx.mot(2, FicOption)
        ' Only an exact "O" ticks the box; any other value leaves it unticked.
        CheckBox1.Checked = (tx.mot(3, FicOption) = "O")
        Try
            ' If field 4 fails to convert or falls outside the control's range, the exception is
            ' swallowed and the control keeps its current value.
            NumericUpDown1.Value = tx.mot(4, FicOption)
        Catch
        End Try
        TextBox4.Text = tx.mot(5, FicOption)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim inactivite As String = "N"
        If CheckBox1.Checked Then inactivite = "O"
        ' The six fields go back in the same order that Options_Load reads them, so indexes 0 to 5
        ' still match on the next load.
        tx.ecrirenouveau(FicOption, TextBox1.Text & "|" & TextBox2.Text & "|" & TextBox3.Text & "|" & inactivite & "|" & NumericUpDown1.Value & "|" & TextBox4.Text)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
