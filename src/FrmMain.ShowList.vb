' Shows or hides the form's list group, keeps the matching Edit menu items and toolbar buttons in
' step with it, and resizes the form to fit.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend Sub ShowList(ByVal isVisible As Boolean)
        GroupList.Visible = isVisible
        MnuEditShowList.Checked = isVisible
        ButtonEditShowList.Checked = isVisible
        ButtonEditCut.Enabled = isVisible
        ButtonEditCopy.Enabled = isVisible
        ButtonEditPaste.Enabled = isVisible
        MnuEditCut.Enabled = isVisible
        MnuEditCopy.Enabled = isVisible
        MnuEditPaste.Enabled = isVisible
        MnuEditSelectAll.Enabled = isVisible
        GroupList.Top = TextBox1.Bottom
        If isVisible Then
            TableLayoutPanel1.RowStyles(2).Height = 320
        Else
            TableLayoutPanel1.RowStyles(2).Height = 0
        End If
        ' Form height is 230 plus rows 1 and 2; with row 1 at 100 and the list shown, that is 230
        ' + 100 + 320 = 650.
        Height = 230 + CInt(TableLayoutPanel1.RowStyles(1).Height + TableLayoutPanel1.RowStyles(2).Height)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
