<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Programme

    <Fact>
    Public Sub Demarrage_licence_puis_login_puis_profils()
        Using b As New Banc
            Dim f = b.Demarrer()
            Assert.Equal("ADMIN", f.Label95.Text)
            Assert.Contains("Formule", f.ComboBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)))
            f.Button3.PerformClick()
            Assert.Equal("Changer", f.Button3.Text)
            Banc.Touche(f, "nnl")
            Assert.Equal("3", f.Label93.Text)
            Assert.Equal("67  %", f.Label62.Text)
        End Using
    End Sub

End Class
