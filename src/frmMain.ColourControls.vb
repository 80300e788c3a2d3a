' Declares the Friend, WithEvents control fields of the main form: up and down buttons for blue,
' green, red, white and the two RGBPWM sets, numeric up-downs, checkboxes, combo boxes, labels,
' picture boxes, group boxes and a tooltip. No field is assigned here, so each holds Nothing until
' the form's initialisation code creates it, and touching one earlier throws a
' NullReferenceException. Because the fields are WithEvents, a method whose Handles clause names
' one is attached when a control is assigned to that field and detached when the field is
' reassigned.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The buttons come in up and down pairs per channel, and renaming any field breaks every
    ''' Handles clause and designer reference that names it.
    ''' </summary>
    Friend WithEvents btnUpBlue As System.Windows.Forms.Button
    Friend WithEvents btnDownBlue As System.Windows.Forms.Button
    Friend WithEvents btnUpGreen As System.Windows.Forms.Button
    Friend WithEvents btnDownGreen As System.Windows.Forms.Button
    Friend WithEvents btnUpRed As System.Windows.Forms.Button
    Friend WithEvents btnDownRed As System.Windows.Forms.Button
    Friend WithEvents btnUpWhite As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A NumericUpDown's Value is a Decimal kept within its Minimum and Maximum, so code that reads
    ''' it as an integer must convert it.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnDownWhite As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbChosenLED As System.Windows.Forms.ComboBox
    Friend WithEvents nudWS_R As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudWS_R255 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Despite the pnl prefix, this field and pnlWS2801_Adjust, pnlPWM1 and pnlPWM2 are PictureBox
    ''' controls, so Panel-only members are not available on them.
    ''' </summary>
    Friend WithEvents pnlWS2801_wrap As System.Windows.Forms.PictureBox
    Friend WithEvents chkBox_WS2803 As System.Windows.Forms.CheckBox
    Friend WithEvents btnColorALL As System.Windows.Forms.Button
    Friend WithEvents pnlWS2801_Adjust As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkRGBPWM_OFF As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlPWM1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPWM2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUpRGBPWM1 As System.Windows.Forms.Button
    Friend WithEvents btnDownRGBPWM1 As System.Windows.Forms.Button
    Friend WithEvents nudRGBPWM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRGBPWM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NudRGBPWM As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnColor As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolTip is a component rather than a control, so it is not added to a Controls collection
    ''' and attaches text to other controls through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBAZ_R2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBAZ_W2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnColorRGBLED_2 As System.Windows.Forms.Button
    Friend WithEvents btnUpRGBPWM2 As System.Windows.Forms.Button
    Friend WithEvents btnDownRGBPWM2 As System.Windows.Forms.Button
    Friend WithEvents nudWS_G As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudWS_B As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' UpDown1 is a NumericUpDown like the nud fields, so its Value follows the same Decimal and
    ''' range rules.
    ''' </summary>
    Friend WithEvents UpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkClockStretch As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTestBoard As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbTestBoard As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CheckBox raises CheckedChanged on every change to Checked, including changes made from code,
    ''' so its handlers also run when code sets it.
    ''' </summary>
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
End Class
