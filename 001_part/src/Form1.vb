Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' A Bitmap holds unmanaged GDI+ memory. Dispose the previous image before assigning a new one
    ''' here, otherwise that memory is freed only when the finalizer runs.
    ''' </summary>
    Private memoryImage As Bitmap
    ''' <summary>
    ''' Declaring a field WithEvents lets Handles clauses bind to it. Assigning a new control to the
    ''' field detaches those handlers from the old instance and attaches them to the new one, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires when Text is assigned in code as well as when the user types, so any
    ''' TextChanged handler on this box also runs while the form fills it from data.
    ''' </summary>
    Friend WithEvents TextBox_zs As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Controls inside a Panel are clipped to its client area. With AutoScroll off, content beyond
    ''' the edge is hidden rather than made scrollable.
    ''' </summary>
    Friend WithEvents Panel_zymzcf As System.Windows.Forms.Panel
    Friend WithEvents Label71 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no item is chosen. With the DropDown
    ''' style, Text can still hold typed text that matches no item, so reading Text and reading
    ''' SelectedItem can give different answers.
    ''' </summary>
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents DiagnosisBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_cfzysx As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Label treats an ampersand in Text as a mnemonic prefix unless UseMnemonic is False. A
    ''' single &amp; in assigned text is hidden and underlines the next character, while &amp;&amp;
    ''' shows one ampersand.
    ''' </summary>
    Friend WithEvents Label_cfxsqm As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label_cfxm As System.Windows.Forms.Label
    Friend WithEvents Label_cfxb As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label_cfnl As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text returns the plain characters and drops formatting, while Rtf keeps it, so copying one
    ''' box into another through Text loses fonts and colours.
    ''' </summary>
    Friend WithEvents RichTextBoxzysm As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label51 As System.Windows.Forms.Label
    ''' <summary>
    ''' An item that has DropDownItems still raises its own Click when chosen, separately from its
    ''' sub-items. A Click handler on the parent therefore also runs when the user only opens the
    ''' submenu.
    ''' </summary>
    Friend WithEvents 打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印处方ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印病历ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog throws ArgumentException when PrinterSettings is Nothing. Assigning Document
    ''' first supplies that document's PrinterSettings, and the printer the user picks is written
    ''' back into them.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' PrintPage is raised again only while the handler sets e.HasMorePages to True. The flag is
    ''' False at the start of each call, so multi-page output has to set it on every page except the
    ''' last.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Children are placed in the order of the Controls collection and wrap to a new row when
    ''' WrapContents is True. Controls added at runtime go to the end, and Controls.SetChildIndex
    ''' moves them.
    ''' </summary>
    Friend WithEvents FlowLayoutPanel9 As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' CheckBoxes inside one GroupBox stay independent of each other, whereas RadioButtons placed
    ''' in the same container form one exclusive group.
    ''' </summary>
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel10 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel11 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires for code assignments to Checked as well as user clicks. Setting a group
    ''' of these boxes raises the event once for each box whose value actually changes, and
    ''' assigning the same value raises nothing.
    ''' </summary>
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning SelectedIndex outside -1 to Items.Count - 1 throws ArgumentOutOfRangeException, so
    ''' an index read from stored data must be checked against Items.Count first.
    ''' </summary>
    Friend WithEvents ComboBox_zsmaiwei As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_xs As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ysmx As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ysmail As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_ysmx1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel14 As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' The strip opens for any control whose ContextMenuStrip property refers to it. SourceControl
    ''' tells which control was right-clicked, which matters when one strip serves several controls.
    ''' </summary>
    Friend WithEvents ContextMenuStrip_sx As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 刷新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The same instance is shown each time the menu opens, so text typed here keeps its value
    ''' between openings until code changes it.
    ''' </summary>
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents FlowLayoutPanel8 As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' Click fires on mouse release over the button, on Space or Enter while it has focus, and when
    ''' it is the form's AcceptButton and Enter is pressed.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents CheckBox_yx As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_yxzz As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除病人ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents 确定刷新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog throws if PageSettings, PrinterSettings and Document are all Nothing, so one of
    ''' them has to be assigned first.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    ''' <summary>
    ''' The preview dialog renders pages by running the document's print events. PrintPage handlers
    ''' therefore run once for the preview and again for a real print, and any per-job state they
    ''' keep has to be reset in BeginPrint.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' SplitterDistance must stay between Panel1MinSize and the container's size minus
    ''' Panel2MinSize and the splitter width. A value outside that range set in code throws, which
    ''' can happen while the form is still small during layout.
    ''' </summary>
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_xzbszz As System.Windows.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel12 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal kept between Minimum and Maximum. Assigning a value outside that range in
    ''' code throws ArgumentOutOfRangeException instead of clamping it.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button63 As System.Windows.Forms.Button
    ''' <summary>
    ''' Clearing Items or removing the selected entry resets SelectedIndex to -1 and raises
    ''' SelectedIndexChanged, so code reading SelectedItem here has to allow for Nothing.
    ''' </summary>
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Lines splits Text at line breaks and returns a copy. Changing one element of that array
    ''' leaves the box unchanged; only assigning a whole array to Lines does.
    ''' </summary>
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Items hold objects, each shown through its ToString unless DisplayMember is set.
    ''' SelectedItem returns the object that was added, not just its displayed text.
    ''' </summary>
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox_zzjs As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxzyfycl As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxzyzybz As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' With Sorted True, Items.Add places the new item by sort order. The index returned by Add,
    ''' not Items.Count - 1, tells where it went.
    ''' </summary>
    Friend WithEvents ComboBox1 As ComboBox

#End Region

End Class
