' Holds one portion of the main form's partial class: it declares a set of WinForms control fields
' and sends keystrokes typed into nine txtInput boxes and three NumericUpDown boxes to
' modGlobal.ValidateKeyPress. Every handler here does the same thing, passing its own control and
' the unchanged KeyPressEventArgs, so any filtering rule lives in that one shared routine rather
' than in the form. The controls must be created and assigned to these fields before their events
' can fire, and nothing in this portion creates them. The three NumericUpDown handlers are
' attached with Handles clauses, while the nine txtInput handlers have none.
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is declared WithEvents so that Handles clauses can bind to it. Assigning a new
    ''' control to one of these fields detaches any Handles-bound handler from the old control and
    ''' attaches it to the new one, and a field left as Nothing raises no events.
    ''' </summary>
    Friend WithEvents chkTextStroke As System.Windows.Forms.CheckBox
    Friend WithEvents lblROT As System.Windows.Forms.Label
    Friend WithEvents lblROTValue As System.Windows.Forms.Label
    Friend WithEvents cmdFindScrapBtn As System.Windows.Forms.Button
    Friend WithEvents cmdFindArtworkBtn As System.Windows.Forms.Button
    Friend WithEvents cmdFindVectorBtn As System.Windows.Forms.Button
    ''' <summary>
    ''' txtChkMinScrapSize and txtChkScrapArea, like txtChkSrchNeedleAngle below, are NumericUpDown
    ''' controls, yet their KeyPress handlers pass them to the same ValidateKeyPress routine used
    ''' for the txtInput boxes, so that routine has to accept a NumericUpDown argument.
    ''' </summary>
    Friend WithEvents txtChkMinScrapSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtChkScrapArea As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblChkSrchNeedleAngle As System.Windows.Forms.Label
    Friend WithEvents lblChkSrchChuckOverrun As System.Windows.Forms.Label
    Friend WithEvents lblChkSrchSpoilBoardUnder As System.Windows.Forms.Label
    Friend WithEvents lblChkSrchSpoilBoardOver As System.Windows.Forms.Label
    Friend WithEvents grpScrapSettings As System.Windows.Forms.GroupBox
    Friend WithEvents chkScrapSearchVector As System.Windows.Forms.CheckBox
    Friend WithEvents lblChkMinScrapSize As System.Windows.Forms.Label
    Friend WithEvents txtChkSrchNeedleAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkMultiMaterial As System.Windows.Forms.CheckBox
    Friend WithEvents grpScrapSearch As System.Windows.Forms.GroupBox
    Friend WithEvents cboScrapMaterial As System.Windows.Forms.ComboBox
    Friend WithEvents chkScrapSearchnotJustComplete As System.Windows.Forms.CheckBox
    Friend WithEvents chkScrapSearchAll As System.Windows.Forms.CheckBox
    Friend WithEvents grpCheckout As System.Windows.Forms.GroupBox
    Friend WithEvents cboColour As System.Windows.Forms.ComboBox
    Friend WithEvents lblChkProcess As System.Windows.Forms.Label
    Friend WithEvents txtChkProcess As System.Windows.Forms.TextBox
    Friend WithEvents lblChkControlerVel As System.Windows.Forms.Label
    Friend WithEvents cboChkRunSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents lblChkRunSpeed As System.Windows.Forms.Label
    Friend WithEvents cmdChkClearAllItems As System.Windows.Forms.Button
    Friend WithEvents cmdChkShowSendList As System.Windows.Forms.Button
    Friend WithEvents chkShowPreview As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdChkResetMachine As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents chkCutOutTextBounds As System.Windows.Forms.CheckBox
    Friend WithEvents chkCutOutVectorBounds As System.Windows.Forms.CheckBox
    Friend WithEvents chkCutOutEntireBounds As System.Windows.Forms.CheckBox
    Friend WithEvents txtScrapSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblScrapSpeed As System.Windows.Forms.Label
    Friend WithEvents lblScrapFeed As System.Windows.Forms.Label
    Friend WithEvents lblScrapWidth As System.Windows.Forms.Label
    Friend WithEvents lblScrapHeight As System.Windows.Forms.Label
    Friend WithEvents txtScrapFeedRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtScrapWidth As System.Windows.Forms.TextBox
    Friend WithEvents lblScrapThickness As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached at run time with
    ''' AddHandler. It passes the field txtInput1 rather than sender, so even if it were attached to
    ''' another control, the control held in txtInput1 would still be the one passed for validation.
    ''' The same holds for the eight handlers that follow.
    ''' </summary>
    Private Sub txtInput1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' WinForms reads e again after this handler returns, and it is the same object, so any
        ' Handled flag that ValidateKeyPress sets decides whether the character reaches the box.
        modGlobal.ValidateKeyPress(txtInput1, e)
    End Sub

    Private Sub txtInput2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        modGlobal.ValidateKeyPress(txtInput2, e)
    End Sub

    Private Sub txtInput3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        modGlobal.ValidateKeyPress(txtInput3, e)
    End Sub

    Private Sub txtInput4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        modGlobal.ValidateKeyPress(txtInput4, e)
    End Sub

    Private Sub txtInput5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        modGlobal.ValidateKeyPress(txtInput5, e)
    End Sub

    Private Sub txtInput6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        modGlobal.ValidateKeyPress(txtInput6, e)
    End Sub

    Private Sub txtInput7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        modGlobal.ValidateKeyPress(txtInput7, e)
    End Sub

    Private Sub txtInput8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        modGlobal.ValidateKeyPress(txtInput8, e)
    End Sub

    Private Sub txtInput9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        modGlobal.ValidateKeyPress(txtInput9, e)
    End Sub

    ''' <summary>
    ''' Because of the Handles clause, this handler is attached whenever a control is assigned to
    ''' the WithEvents field txtChkMinScrapSize. It changes nothing on the control itself and only
    ''' hands the keystroke event on.
    ''' </summary>
    Private Sub txtChkMinScrapSize_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtChkMinScrapSize.KeyPress
        modGlobal.ValidateKeyPress(txtChkMinScrapSize, e)
    End Sub

    ''' <summary>
    ''' The needle-angle box follows the same pattern, and the sender argument is again ignored in
    ''' favour of the field.
    ''' </summary>
    Private Sub txtChkSrchNeedleAngle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtChkSrchNeedleAngle.KeyPress
        modGlobal.ValidateKeyPress(txtChkSrchNeedleAngle, e)
    End Sub

    ''' <summary>
    ''' This is the last of the three Handles-bound handlers. All twelve handlers here differ only
    ''' in the control they pass.
    ''' </summary>
    Private Sub txtChkScrapArea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtChkScrapArea.KeyPress
        modGlobal.ValidateKeyPress(txtChkScrapArea, e)
    End Sub
End Class
