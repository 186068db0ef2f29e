' Declares four combo box fields whose events can be handled, and maximizes the window when the
' form loads.
Partial Public Class DiagnosisForm
	Inherits System.Windows.Forms.Form

	Public WithEvents ComboBox_MAIYLWL As System.Windows.Forms.ComboBox
	Public WithEvents ComboBox_MAIX1 As System.Windows.Forms.ComboBox
	Public WithEvents ComboBox_MAIL As System.Windows.Forms.ComboBox
	Public WithEvents ComboBox_MAIX2 As System.Windows.Forms.ComboBox

	''' <summary>
	''' Runs on the form's own Load event, so the window opens maximized.
	''' </summary>
	Private Sub xjm_Load(sender As Object, e As System.EventArgs)  Handles MyBase.Load
			  	Me.WindowState = FormWindowState.Maximized
	End Sub
End Class
