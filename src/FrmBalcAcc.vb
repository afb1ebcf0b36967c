<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MyText11 As MyText
    Friend WithEvents MyText10 As MyText
    Friend WithEvents Label22 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents ToolStrip3 As ToolStrip
    Friend WithEvents TSprofili As ToolStripButton
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents MyText6 As MyText
    Friend WithEvents MyText9 As MyText
    Friend WithEvents MyText8 As MyText
    Friend WithEvents MyText7 As MyText
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents MyText5 As MyText
    Friend WithEvents MyText4 As MyText
    Friend WithEvents MyText3 As MyText
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label

    ''' <summary>
    ''' Boolean fields with no initializer start as False.
    ''' </summary>
    Public FrmBalcAccAttivo As Boolean
    ''' <summary>
    ''' This starts as Nothing, not as an empty string. Test it with String.IsNullOrEmpty before
    ''' using it as a file name.
    ''' </summary>
    Public NomeFileBalcAcc As String

    '1.0 Parametri per il calcolo della mensola
    Public Lprof As Single      'Luce della mensola 
    ''' <summary>
    ''' Single keeps about seven significant digits, and a value such as 1.1 is not stored exactly.
    ''' Compare results derived from these fields against a tolerance, not with equality.
    ''' </summary>
    Public intProf As Single    'interasse delle travi m
    ''' <summary>
    ''' This defaults to False until it is assigned.
    ''' </summary>
    Public presTav As Boolean   'assegnazione della presenza della tavola 
    Public hTav As Single       'spessore tavola
    Public pSpTav As Single     'assegnazione peso specifico tavola
    Public pSpCls As Single     'assegnazione peso specifico calcestruzzo

    '1.1 Parametri di progetto e verifica profili
    'Caratteristiche di resistenza dell'acciaio
    Public Mat As String        'materiale steel/alluminio
    Public descrMat As String   'da passare alla classe relazione
    Public fyk As Single        'resistenza nominale allo snervamento
    Public ftk As Single        'resistenza nominale di rottura
    ''' <summary>
    ''' fyk, ftk and Model start at 0. If one is used as a divisor before it is assigned, Single
    ''' division returns Infinity or NaN instead of throwing, so the error shows up only as odd
    ''' results.
    ''' </summary>
    Public Model As Single      'modulo di elasticità trazione/compressione

    Public CategEdif As String  'Categoria edificio 
    Public SiglaProf As String  'Sigla identificativa del profilo 
    Public CategProf As String  'Categoria Profilo (IPE - HEA ...)
    Public Bprof As Single      'Base della sezione
    Public Hprof As Single      'Altezza della sezione
    Public spesAli As Single    'Spessore della flangia
    Public spesAnima As Single  'Spessore dell'anima
    Public AreaProf As Single   'Area della sezione
    Public pspProf As Single    'Peso specifico del profilo
    Public Iy As Single         'Momento d'inerzia rispetto all'asse Y
    Public Wy As Single         'Modulo di resistenza rispetto all'asse Y
    Public roy As Single        'raggio d'inerzia rispetto all'asse Y
    Public Iz As Single         'Momento d'inerzia rispetto all'asse Z
    Public Wz As Single         'Modulo di resistenza rispetto all'asse Z
    Public roz As Single        'raggio d'inerzia rispetto all'asse Z

    '1.2 Coefficienti 
    'coefficiente parziale di sicurezza della resistenza 

    'coefficienti parziali di sic. per resistenza alle azioni 
    Public GammaG1 As Single    'peso proprio 
    ''' <summary>
    ''' The factors start at 0. A factor multiplied into a load while still 0 removes that load
    ''' silently.
    ''' </summary>
    Public GammaG2 As Single    'permanente
    Public GammaQ As Single     'variabile

    'coefficienti di combinazione allo SLU:
    Public Categ() As String    'contiene la categoria di appartenenza della destinazione d'uso dell'edificio
    ''' <summary>
    ''' These arrays are declared without bounds, so they stay Nothing until a ReDim. Reading an
    ''' element or Length before then throws NullReferenceException. No declaration ties their
    ''' lengths together, so code that indexes them in step must size them together.
    ''' </summary>
    Public X0i() As Single      'contiene i coefficienti di combinazione allo SLU 
    Public X1i() As Single      'contiene i coefficienti di combinazione allo SLU 
    Public X2i() As Single      'contiene i coefficienti di combinazione allo SLU

    '1.3 Carichi allo Stato Limite Ultimo SLU  (Fd) 
    'peso delle tamponature (Fd.1):
    Public G1 As Single
    Public G2 As Single
    'Carichi variabili 
    'uso/tipo di edificio (Fd.2):
    Public Q1 As Single         'valore scelto
    'Manutenzione ordinaria su coperture (Fd.3):
    Public Q21 As Single        'carico per copertura piana 
    Public Q22 As Single        'carico per copertura inclinata
    'neve (Fd.4):
    Public descrVMD As String   'stringa di descrizione categoria
    Public Q3 As Single         'carico scelto

    '1.4 Coefficienti per il calcolo del carico da neve
    Public CarNeve As Integer   'carico derivante da neve presente o meno
    ''' <summary>
    ''' These are Integer fields. When a Single is converted to Integer, Visual Basic rounds halves
    ''' to the even neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public Zona As Integer      'zona in cui ricade l'edificio (da qui si pescano ...
    Public Hslm As Single       '... anche hslm ...
    Public Ce As Single         '... Ce ...
    Public Ct As Single         '... e Ct)
    Public miu As Single        'mi coeff di forma della copertura
    'coefficiente di carico neve caso eccezionale (neve+vento):
    Public strQsk As String     'stringa in cui si legge il valore da prendere dal file
    ''' <summary>
    ''' strQsk and Qsk are independent fields, so changing the string leaves the number as it was.
    ''' If the string is converted with CSng or Single.Parse, the current culture decides the
    ''' decimal separator.
    ''' </summary>
    Public Qsk As Single        'carico neve orizzontale caso eccezionale
    'coefficiente di carico neve caso NON eccezionale (solo neve):
    Public strQs As String      'stringa in cui si legge il valore da prendere dal file
    ''' <summary>
    ''' No declaration links this count to the sizes of Qk, CoefQk and Qtot. ReDim takes an upper
    ''' bound, so ReDim Qk(nCombinaz) with nCombinaz = 3 gives 4 elements, indexed 0 to 3.
    ''' </summary>
    Public nCombinaz As Integer 'Numero totale di combinazioni di carico
    Public Qk() As Single 'carichi nodali max
    Public CoefQk() As Single   'coefficienti che accompagnano i carichi nodali
    Public Qtot() As Single     'Carico complessivo
    ''' <summary>
    ''' This is a single value kept apart from Qtot, and it stays 0 until it is assigned.
    ''' </summary>
    Public QtSLU As Single      'Indica il valore di carico più elevato allo SLU
    'Carico Qt dalla combinazione maggiore allo SLE-rara
    Public QtSLE As Single

    '1.5 Verificata o meno, in campata, la mensola con la scelta del profilo
    Public DatiCalcAcc As Boolean
    '1.5.a) Verifica allo Stati Limite Ultimi (SLU)
    Public MeY As Single    'sollecitazione massima allo SLU
    ''' <summary>
    ''' Like the other result fields, this starts at 0, so a 0 here cannot by itself show that a
    ''' check ran.
    ''' </summary>
    Public TagY As Single   'sforzo di taglio calcolato sull'asse Y
    Public McRdY As Single
    Public AvAnima As Single    'Area dell'anima
    Public VcRdY As Single
    '1.5.b) Verifica allo Stati Limite Esercizi (SLE)
    Public Freccia As Single
    Public RapFMax As Single
    Public FrecciaMax As Single
End Class
