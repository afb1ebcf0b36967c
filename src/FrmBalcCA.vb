' Holds a Windows Forms dialog's controls and its calculation state as public fields: load text
' boxes of the custom MyText type, three tool strips of buttons, panels, pictures, a combo box and
' a message box, followed by plain fields grouped under the source's own section headers (material
' strengths, project characteristics, safety coefficients, actions and combinations, snow,
' components, reinforcement limits, internal actions and crack checks). Apart from GammaM, the
' state fields start at their type defaults, so Singles are 0, Booleans False, Strings Nothing and
' unsized arrays Nothing until something assigns them. The closing fields hold section objects
' from the SIM_VSCASL20 library.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmBalcCA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the controls; nothing else is initialised here, so the state fields keep the default
    ''' values listed in the overview.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form release its own resources even if disposing the
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, and managed objects must
            ' not be touched then; components may also be Nothing when the form owns no container
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this partial class attach to these controls' events through
    ''' Handles clauses, and Friend exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents MyTextQt As FENRATRA._2024.MyText
    Friend WithEvents MyTextQtSLEFreq As FENRATRA._2024.MyText
    Friend WithEvents MyTextQtSLU As FENRATRA._2024.MyText
    Friend WithEvents MyTextQ3 As FENRATRA._2024.MyText
    Friend WithEvents MyTextQ2 As FENRATRA._2024.MyText
    Friend WithEvents MyTextQ1 As FENRATRA._2024.MyText
    Friend WithEvents MyTextG2 As FENRATRA._2024.MyText
    Friend WithEvents MyTextG1 As FENRATRA._2024.MyText
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PicTmp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents TScoefSic As System.Windows.Forms.ToolStripButton
    Friend WithEvents TScarichi As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSverifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSrelaz As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TsEntityDisplay As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSquote As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSlegenda As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSsaveCA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSCloseCA As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSmateriali As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MyTextQtSLEquasiP As FENRATRA._2024.MyText
    Friend WithEvents TSferri As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtMsg As System.Windows.Forms.TextBox

#Region "Dichiarazioni"
    ''' <summary>
    ''' Both fields are public and unprotected, so any code holding the form can read or change
    ''' them.
    ''' </summary>
    Public FrmBalcCaAttivo As Boolean
    Public NomeFileBalcCa As String

    '------ Dati trave
    Public lBalc As Single
    Public hBalc As Single
    Public SolettaPiena As Boolean
    Public hPign As Single
    Public hCald As Single
    Public bTrav As Single
    Public bPign As Single
    Public interTrav As Single
    Public ArmForchettoni As Boolean

    '------ Modello A1 - "Resistenze dei materiali"
    Public ClasseCls As String
    Public Rck As Single
    Public Fck As Single
    Public gammaC As Single
    Public alfaCC As Single
    Public Fcm As Single
    Public Fctm As Single
    Public Fctk05 As Single
    Public Fctk95 As Single
    Public Ec As Single
    Public eps_c2 As Single
    Public eps_cu As Single
    Public Fcd As Single
    Public Fctd As Single
    Public ClasseAcciaio As String
    Public Fyk As Single
    Public gammaS As Single
    Public Es As Single
    Public Fyd As Single
    Public eps_yd As Single
    Public eps_ud As Single

    '------ Modello A2 - "Caratteristiche del progetto"
    Public Coprif As Single
    Public controllaDuttilità As Boolean
    Public CategEdif As String

    '------ Modello A3 - "Coefficienti di sicurezza"
    Public GammaM As Single = 1.05
    Public GammaG1 As Single
    Public GammaG2 As Single
    Public GammaQ As Single
    ''' <summary>
    ''' Arrays declared without bounds are Nothing until assigned or ReDim'd, so indexing Categ,
    ''' X0i, X1i or X2i earlier throws NullReferenceException.
    ''' </summary>
    Public Categ() As String
    Public X0i() As Single
    Public X1i() As Single
    Public X2i() As Single

    '------ Modello A4 - "Azioni e Combinazoni"
    Public CondizAmb As String
    Public kT As Single
    Public k1 As Single
    Public k2 As Single
    Public k3 As Single
    Public k4 As Single
    Public G1 As Single
    Public G2 As Single
    ''' <summary>
    ''' In VB the bound is the upper index, so descrPNS and PNS each hold 14 elements, indices 0 to
    ''' 13, and the same index is valid in both.
    ''' </summary>
    Public descrPNS(13) As String
    Public PNS(13) As Single
    Public Q1 As Single
    ''' <summary>
    ''' With an upper bound of 5, descrVLD and VLD have 6 elements each, indices 0 to 5.
    ''' </summary>
    Public descrVLD(5) As String
    Public VLD(5) As Single
    Public Q21 As Single
    Public Q22 As Single

    '------ Modello A5 - "Neve"
    Public descrVMD As String
    Public Q3 As Single
    Public CarNeve As Integer
    Public Zona As Integer
    Public Hslm As Single
    Public Ce As Single
    Public Ct As Single
    Public miu As Single

    '------ Modello A6 - "Caratteristiche dei componenti"
    Public strQsk As String
    Public Qsk As Single
    Public strQs As String

    ''' <summary>
    ''' Qk, CoefQk and Qtot have no bounds, so their lengths come only from whatever code sizes
    ''' them; nCombinaz is a separate integer that the shown code does not tie to those lengths.
    ''' </summary>
    Public nCombinaz As Integer
    Public Qk() As Single
    Public CoefQk() As Single
    Public Qtot() As Single
    Public QtSLU As Single
    Public QtSLE_Freq As Single
    Public QtSLE_QuasiP As Single

    ''' <summary>
    ''' These integer limits default to 0, so a maximum below its minimum is possible until they are
    ''' assigned.
    ''' </summary>
    Public minNFer As Integer
    Public minDFer As Integer
    Public maxDFer As Integer
    Public minFRip As Integer
    Public maxFRip As Integer
    Public minPRip As Integer
    Public maxPRip As Integer
    Public DatiCalcCA As Boolean
    Public DatiFer As Integer

    Public MeY As Single
    Public MeY_Freq As Single
    Public MeY_QuasiP As Single
    Public TagY As Single
    Public McRdY As Single
    Public VcRdY As Single

    Public AsInf As Single
    Public strAsInf As String
    Public AsSup As Single
    Public strAsSup As String
    Public Dstaffe As Single
    Public Pstaffe As Single

    Public epsFreq As Single
    Public DsmFreq As Single
    Public WkFreq As Single
    Public WlimFreq As Single

    Public epsQuasiP As Single
    Public DsmQuasiP As Single
    Public WkQuasiP As Single
    Public WlimQuasiP As Single

    '----- Parametri delle Sezioni di Verifica
    Public SezRet As SIM_VSCASL20.clsSezRett
    Public SezT As SIM_VSCASL20.clsSezT

#End Region

End Class
