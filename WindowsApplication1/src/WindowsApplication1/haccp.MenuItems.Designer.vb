Namespace WindowsApplication1
    Partial Class haccp
        Inherits System.Windows.Forms.Form

        Friend WithEvents ДокументиHACCPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ЛіцензіяToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    End Class
End Namespace
