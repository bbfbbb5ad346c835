Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Déclaration des controles"
    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in Form1 bind these items' Click events to
    ''' handlers.
    ''' </summary>
    Friend WithEvents ProfilsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#End Region

End Class
