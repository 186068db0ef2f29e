' Applies one of three color themes to a window by walking its control tree, then forces a fixed
' group of areas on the default Form1 instance to white. Each method paints the control it is
' given, gives any MenuStrip among its direct children the menu colors, and recurses into every
' child that has children. After each recursive call it repaints that child's direct children by
' type. Four loops then reset Form1's Panel_zymzbl, FlowLayoutPanel7, Panel_zymzcf and
' FlowLayoutPanel8 and their labels, text boxes and combo boxes to white. These loops sit inside
' each recursive method, so they run once for every container visited, not once per theme change.
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports AxNORRINOLib

Partial Public Class HerbProbabilityUpdater

    ''' <summary>
    ''' Green theme. Leaf controls directly under the control given to the top call are not
    ''' recolored, except a MenuStrip. A deeper MenuStrip gets menu colors in its recursive call,
    ''' but its grandparent's repaint loop then overwrites its BackColor with the base color and
    ''' keeps its menu ForeColor.
    ''' </summary>
    Public Sub IterateThroughControls_gd(ByVal parent As Control) '   观得
        parent.BackColor = ColorTranslator.FromHtml("#d4e9da")
        Dim child As Control
        ' A child without child controls gets its color only from the loop one level up, when this
        ' parent is repainted as a grandchild.
        For Each child In parent.Controls  ' Panel Container
            If TypeOf child Is MenuStrip Then
                child.ForeColor = ColorTranslator.FromHtml("#02537d")
                child.BackColor = ColorTranslator.FromHtml("#ed9206")
            End If
            If child.HasChildren Then
                ' Declared as Object, so the member calls in the With block are late bound. VB
                ' allows that only with Option Strict Off, and it also lets the lowercase
                ' foreColor resolve.
                Dim c As Object
                ' The recursion comes before the repaint loop, so this loop's type colors win.
                ' Trace Form → Panel P → Button B: the call on Form paints Form, then recurses on
                ' P. That call paints P and leaves B alone because B has no children. Back here, B
                ' gets the base color and then #dee9d2.
                IterateThroughControls_gd(child)
                For Each c In child.Controls
                    With c
                        ' The base color goes first and the type checks override it. Types not
                        ' listed keep the base. TypeOf also matches subclasses, so a
                        ' FlowLayoutPanel passes the Panel check as well, with the same result.
                        .BackColor = ColorTranslator.FromHtml("#d4e9da")
                        If TypeOf (c) Is Button Then .BackColor = ColorTranslator.FromHtml("#dee9d2")
                        If TypeOf (c) Is Panel Then .BackColor = ColorTranslator.FromHtml("#d4e9da")
                        If TypeOf (c) Is TextBox Then .BackColor = ColorTranslator.FromHtml("#d4e9da")
                        If TypeOf (c) Is ComboBox Then .BackColor = ColorTranslator.FromHtml("#ffffff")
                        If TypeOf (c) Is Label Then .BackColor = ColorTranslator.FromHtml("#d4e9da")
                        If TypeOf (c) Is FlowLayoutPanel Then .BackColor = ColorTranslator.FromHtml("#d4e9da")
                        ' A ProgressBar keeps the base BackColor from above and takes the theme
                        ' accent as its foreground.
                        If TypeOf (c) Is ProgressBar Then .foreColor = ColorTranslator.FromHtml("#ed9206")
                    End With
                Next  ' c
            End If
        Next  '  child
        ' The panel and FlowLayoutPanel7 backgrounds are set inside the loop body, so they turn
        ' white only when Panel_zymzbl has at least one child. If it is empty, both keep whatever
        ' theme color the tree pass gave them. Buttons and deeper nested controls in this panel
        ' are not reset.
        For Each child In Form1.Panel_zymzbl.Controls  ' 专病门诊 2016-12
            Form1.Panel_zymzbl.BackColor = ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel7.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is ComboBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        ' Only labels and text boxes are reset here. Any other control type keeps the color the
        ' tree pass gave it.
        For Each child In Form1.FlowLayoutPanel7.Controls  ' 专病门诊自定义项目
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        ' Same pattern as the first panel: FlowLayoutPanel8 turns white only if Panel_zymzcf holds
        ' at least one control.
        For Each child In Form1.Panel_zymzcf.Controls  ' 专病门诊用药
            Form1.Panel_zymzcf.BackColor = ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel8.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is ComboBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        ' This finishes the white reset for the second area. It runs after the tree pass, so it
        ' overrides any theme color set there.
        For Each child In Form1.FlowLayoutPanel8.Controls  ' 专病门诊用药自定义项目
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
    End Sub

    ''' <summary>
    ''' Gray theme with the same structure and edge cases as the green one. The menu gets black text
    ''' on gray, and a ProgressBar foreground is gray.
    ''' </summary>
    Public Sub IterateThroughControls_mr(ByVal parent As Control) '    标准宋
        parent.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        Dim child As Control
        For Each child In parent.Controls
            If TypeOf child Is MenuStrip Then
                child.ForeColor = ColorTranslator.FromHtml("#000000")
                child.BackColor = ColorTranslator.FromHtml("#D4D4D4")
            End If
            If child.HasChildren Then
                Dim c As Object
                ' The recursion stays inside the same theme method. Calling another theme method
                ' here would mix palettes between levels.
                IterateThroughControls_mr(child)
                For Each c In child.Controls
                    With c
                        .BackColor = ColorTranslator.FromHtml("#D5D5D5")
                        If TypeOf (c) Is Button Then .BackColor = ColorTranslator.FromHtml("#D4D4D4")
                        If TypeOf (c) Is Panel Then .BackColor = ColorTranslator.FromHtml("#D5D5D5")
                        If TypeOf (c) Is TextBox Then .BackColor = ColorTranslator.FromHtml("#D5D5D5")
                        If TypeOf (c) Is ComboBox Then .BackColor = ColorTranslator.FromHtml("#ffffff")
                        If TypeOf (c) Is Label Then .BackColor = ColorTranslator.FromHtml("#D5D5D5")
                        If TypeOf (c) Is FlowLayoutPanel Then .BackColor = ColorTranslator.FromHtml("#D5D5D5")
                        If TypeOf (c) Is ProgressBar Then .foreColor = ColorTranslator.FromHtml("#D4D4D4")
                    End With
                Next  ' c
            End If
        Next
        ' The white reset is identical in all three themes, so a change to these areas must be
        ' repeated in each method.
        For Each child In Form1.Panel_zymzbl.Controls
            Form1.Panel_zymzbl.BackColor = ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel7.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is ComboBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        For Each child In Form1.FlowLayoutPanel7.Controls  ' 专病门诊自定义项目
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        ' Panel_zymzcf and FlowLayoutPanel8 become white only when Panel_zymzcf has children, as
        ' in the green theme.
        For Each child In Form1.Panel_zymzcf.Controls  ' 专病门诊用药
            Form1.Panel_zymzcf.BackColor = ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel8.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is ComboBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        For Each child In Form1.FlowLayoutPanel8.Controls  ' 专病门诊用药自定义项目
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff") '2016-10-26 增加
        Next
    End Sub
    ''' <summary>
    ''' Blue theme. The menu gets white text on #02537d, the same dark blue the green theme uses for
    ''' menu text and this theme uses for ProgressBar foregrounds.
    ''' </summary>
    Public Sub IterateThroughControls_wl1(ByVal parent As Control) '   雾蓝1
        parent.BackColor = ColorTranslator.FromHtml("#d7e4f2")
        Dim child As Control
        For Each child In parent.Controls
            If TypeOf child Is MenuStrip Then
                child.ForeColor = ColorTranslator.FromHtml("#ffffff")
                child.BackColor = ColorTranslator.FromHtml("#02537d")
            End If
            If child.HasChildren Then
                Dim c As Object
                ' The recursion comes first so the repaint loop below sets the final colors of
                ' this child's direct children.
                IterateThroughControls_wl1(child)
                For Each c In child.Controls
                    With c
                        ' Every control in the container starts with the light blue base. Buttons
                        ' take a slightly different blue, and combo boxes stay white.
                        .BackColor = ColorTranslator.FromHtml("#d7e4f2")
                        If TypeOf (c) Is Button Then .BackColor = ColorTranslator.FromHtml("#d7ecf0")
                        If TypeOf (c) Is Panel Then .BackColor = ColorTranslator.FromHtml("#d7e4f2")
                        If TypeOf (c) Is TextBox Then .BackColor = ColorTranslator.FromHtml("#d7e4f2")
                        If TypeOf (c) Is ComboBox Then .BackColor = ColorTranslator.FromHtml("#ffffff")
                        If TypeOf (c) Is Label Then .BackColor = ColorTranslator.FromHtml("#d7e4f2")
                        If TypeOf (c) Is FlowLayoutPanel Then .BackColor = ColorTranslator.FromHtml("#d7e4f2")
                        If TypeOf (c) Is ProgressBar Then .foreColor = ColorTranslator.FromHtml("#02537d")
                    End With
                Next
            End If
        Next
        ' This white reset repeats at every recursion depth. It targets Form1 whatever parent was
        ' passed, so it has the same effect even when the method themes another window.
        For Each child In Form1.Panel_zymzbl.Controls '   专病门诊
            Form1.Panel_zymzbl.BackColor = ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel7.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is ComboBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        For Each child In Form1.FlowLayoutPanel7.Controls  ' 专病门诊自定义项目
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        For Each child In Form1.Panel_zymzcf.Controls  ' 专病门诊用药
            Form1.Panel_zymzcf.BackColor = ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel8.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is ComboBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
        ' Only labels and text boxes in FlowLayoutPanel8 are forced white here.
        For Each child In Form1.FlowLayoutPanel8.Controls  ' 专病门诊用药自定义项目
            If TypeOf child Is Label Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
            If TypeOf child Is TextBox Then child.BackColor = ColorTranslator.FromHtml("#ffffff")
        Next
    End Sub

End Class
