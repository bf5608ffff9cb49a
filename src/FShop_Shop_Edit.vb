<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FShop_Shop_Edit
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared Friend WithEvents, any handler in the class that names
    ''' one in a Handles clause is attached automatically. Assigning a new instance to such a field
    ''' moves those handlers to the new control, and other code in the same assembly can reach the
    ''' fields directly.
    ''' </summary>
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RBMagics_uebereinander As RadioButton
    Friend WithEvents RBMagics_nebeneinander As RadioButton
    Friend WithEvents GroupBox4 As GroupBox
    ''' <summary>
    ''' Each layout area has the same field pattern: two radio buttons and a text box. It repeats
    ''' below for Graue, Weisse, Crafted and RWs, so a change to one area usually has to be mirrored
    ''' in the others.
    ''' </summary>
    Friend WithEvents TBLayout_Magics As TextBox
    Friend WithEvents TLPLayout_Graue As TableLayoutPanel
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents RBGraue_uebereinander As RadioButton
    Friend WithEvents RBGraue_nebeneinander As RadioButton
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents TBLayout_Graue As TextBox
    Friend WithEvents TLPLayout_Weisse As TableLayoutPanel
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents RBWeisse_uebereinander As RadioButton
    Friend WithEvents RBWeisse_nebeneinander As RadioButton
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents TBLayout_Weisse As TextBox
    Friend WithEvents TLPLayout_Crafted As TableLayoutPanel
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents RBCrafted_uebereinander As RadioButton
    Friend WithEvents RBCrafted_nebeneinander As RadioButton
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents TBLayout_Crafted As TextBox
    Friend WithEvents CBLong2Short As CheckBox
    Friend WithEvents CBGroup_Type As CheckBox
    Friend WithEvents PBAllgemein_Comment As PictureBox
    Friend WithEvents Label33 As Label
    Friend WithEvents TSB_Layout_Comment As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents CBNoVarStats As CheckBox
    Friend WithEvents TPRWs As TabPage
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents GBLayout_RWs_Stats_Ausrichtung As GroupBox
    Friend WithEvents RBRWs_uebereinander As RadioButton
    Friend WithEvents RBRWs_nebeneinander As RadioButton
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents TBLayout_RWs As TextBox
    Friend WithEvents CBLLPvP As CheckBox
    ''' <summary>
    ''' One ToolTip component can show tips for many controls, each set per control through its
    ''' SetToolTip method.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents CBSetNoGroupType As CheckBox
    Friend WithEvents CBSetnames As CheckBox
    ''' <summary>
    ''' These panel, label and textbox triples hold the shop's category fields. They follow the
    ''' Panel/Label/TextBox arrangement used for the intro and closing text.
    ''' </summary>
    Friend WithEvents Panel_Kategorie As Panel
    Friend WithEvents LB_Kategorie As Label
    Friend WithEvents Panel_InhaltE2 As Panel
    Friend WithEvents LB_InhaltE2 As Label
    Friend WithEvents Panel_InhaltE1 As Panel
    Friend WithEvents LB_InhaltE1 As Label
    ''' <summary>
    ''' The entries are held in the Text property of these text boxes, so code reads or writes them
    ''' through these fields rather than through the panels or labels.
    ''' </summary>
    Friend WithEvents TB_InhaltE1 As TextBox
    Friend WithEvents TB_InhaltE2 As TextBox
    Friend WithEvents TB_Kategorie As TextBox

    ''' <summary>
    ''' Declared with Dim at class level, this field is Private and stays Nothing until some code
    ''' assigns a shop. It lacks WithEvents, so its events cannot be handled through Handles
    ''' clauses.
    ''' </summary>
    Dim myShop As clsShop
End Class
