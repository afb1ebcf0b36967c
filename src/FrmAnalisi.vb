' Declares the controls of a Windows Forms window laid out as a tab control with three tab pages,
' plus two plain fields, a constructor and a Dispose override. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before handing off to
' the base form. Because every control field is WithEvents, any event handler declared with a
' Handles clause is attached when the field is assigned and detached if the field is reassigned or
' set to Nothing.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAnalisi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tab control and its three pages hold the other controls, so replacing or renaming these
    ''' fields also affects every control placed on the pages.
    ''' </summary>
    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents TabPage2 As Windows.Forms.TabPage
    Friend WithEvents TabPage3 As Windows.Forms.TabPage
    Friend WithEvents TabPage4 As Windows.Forms.TabPage
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents TxtVMD1 As Windows.Forms.TextBox
    ''' <summary>
    ''' These radio buttons are declared separately, so only their parent container decides which of
    ''' them act as one exclusive group.
    ''' </summary>
    Friend WithEvents RadioButton19 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As Windows.Forms.RadioButton
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents Label9 As Windows.Forms.Label
    ''' <summary>
    ''' Each of these text boxes is declared next to a check box, and both are separate WithEvents
    ''' fields, so any link between them must be made in event handlers.
    ''' </summary>
    Friend WithEvents TxtVLD5 As Windows.Forms.TextBox
    Friend WithEvents CheckBox18 As Windows.Forms.CheckBox
    Friend WithEvents TxtVLD4 As Windows.Forms.TextBox
    Friend WithEvents CheckBox17 As Windows.Forms.CheckBox
    Friend WithEvents TxtVLD3 As Windows.Forms.TextBox
    Friend WithEvents CheckBox16 As Windows.Forms.CheckBox
    Friend WithEvents TxtVLD2 As Windows.Forms.TextBox
    Friend WithEvents CheckBox15 As Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As Windows.Forms.CheckBox
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents Label14 As Windows.Forms.Label
    Friend WithEvents TxtCarNeve As Windows.Forms.TextBox
    Friend WithEvents CheckBox19 As Windows.Forms.CheckBox
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents TxtCarVento As Windows.Forms.TextBox
    Friend WithEvents CheckBox20 As Windows.Forms.CheckBox
    Friend WithEvents Label17 As Windows.Forms.Label
    ''' <summary>
    ''' MyText is a custom control type rather than a standard TextBox, so its behaviour comes from
    ''' that class and not from Windows Forms.
    ''' </summary>
    Friend WithEvents MyText36 As MyText
    Friend WithEvents MyText35 As MyText
    Friend WithEvents MyText34 As MyText
    Friend WithEvents MyText33 As MyText
    Friend WithEvents MyText32 As MyText
    Friend WithEvents MyText31 As MyText
    Friend WithEvents MyText30 As MyText
    Friend WithEvents MyText29 As MyText
    Friend WithEvents MyText28 As MyText
    Friend WithEvents MyText27 As MyText
    Friend WithEvents MyText26 As MyText
    Friend WithEvents MyText25 As MyText
    Friend WithEvents MyText24 As MyText
    Friend WithEvents MyText23 As MyText
    Friend WithEvents MyText22 As MyText
    Friend WithEvents MyText21 As MyText
    Friend WithEvents MyText20 As MyText
    Friend WithEvents MyText19 As MyText
    Friend WithEvents MyTextQ22 As MyText
    Friend WithEvents MyTextQ21 As MyText
    Friend WithEvents MyText56 As MyText
    Friend WithEvents MyText55 As MyText
    Friend WithEvents MyText54 As MyText
    Friend WithEvents MyText53 As MyText
    Friend WithEvents MyText52 As MyText
    Friend WithEvents MyText51 As MyText
    Friend WithEvents MyText50 As MyText
    Friend WithEvents MyText49 As MyText
    Friend WithEvents MyText48 As MyText
    Friend WithEvents MyText47 As MyText
    Friend WithEvents MyText46 As MyText
    Friend WithEvents MyText45 As MyText
    Friend WithEvents MyText44 As MyText
    Friend WithEvents MyText43 As MyText
    Friend WithEvents MyText42 As MyText
    Friend WithEvents MyText41 As MyText
    Friend WithEvents MyText40 As MyText
    Friend WithEvents MyText39 As MyText
    Friend WithEvents MyText38 As MyText
    Friend WithEvents MyText37 As MyText
    Friend WithEvents MyTextQ4 As MyText
    Friend WithEvents MyTextQ3 As MyText
    ''' <summary>
    ''' Unlike its neighbours, this field names TextBox without the Windows.Forms qualifier, so it
    ''' depends on that namespace being imported at project level.
    ''' </summary>
    Friend WithEvents TxtVLD1 As TextBox
    Friend WithEvents Label22 As Windows.Forms.Label
    Friend WithEvents auxTextBox As Windows.Forms.TextBox
    ''' <summary>
    ''' A ToolStripButton is not a Control, so it has to be placed inside a ToolStrip to be shown
    ''' and to raise Click.
    ''' </summary>
    Friend WithEvents TScarNorm As Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Dim at class level makes this a private field, and it starts as False until code in the
    ''' class sets it.
    ''' </summary>
    Dim FrmAttivo As Boolean
    ''' <summary>
    ''' This public string starts as Nothing, so any code that reads it must allow for it never
    ''' having been assigned.
    ''' </summary>
    Public FrmChiamante As String

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents control fields stay Nothing until
    ''' it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and only if one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
