''' <summary>
''' Holds the main symptom taken from the symptom tree or the symptom list: Form1 and GLEHR set
''' ComboBox_zz.Text; the window itself is not shown.
''' </summary>
Public Class zzjd
    Inherits System.Windows.Forms.Form
    Friend WithEvents ComboBox_zz As New System.Windows.Forms.ComboBox
End Class
