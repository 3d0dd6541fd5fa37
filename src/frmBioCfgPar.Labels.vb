' Part of the form that wires one label's Click event to an empty handler.
Partial Public Class frmBioCfgPar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Handles clause requires lParCfg_06 to be declared WithEvents in this form.
    ''' </summary>
    Private Sub lParCfg_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lParCfg_06.Click

    End Sub
End Class
