' Holds the state for one part of the Form0 partial class: the WinForms controls on the form,
' references to section template dialogs, and the fields used for section data, cross-section
' analysis, member analysis and help text. No methods appear here, but every other part of Form0
' shares these fields. Controls are declared WithEvents, so handlers bound with Handles follow
' whatever control instance the field currently holds. Public Shared fields exist once for the
' whole program and can be reached from other forms as Form0.Name. Dim fields are private to each
' Form0 instance. Arrays are declared without bounds, so each stays Nothing until it is sized or
' assigned.
Imports System.Drawing.Drawing2D
Partial Public Class Form0

#Region "Controls"
    ''' <summary>
    ''' Friend makes each control visible across the assembly. WithEvents means that assigning a
    ''' different control to a field moves its Handles-bound handlers to the new object. Each field
    ''' is Nothing until a control is assigned.
    ''' </summary>
    Friend WithEvents LBb2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents LBysc As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents LBycg As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LBJ As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents LBI2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents LBb1 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    ''' <summary>
    ''' WinForms makes radio buttons mutually exclusive only within the same parent container, so
    ''' these two act as one choice only if they share a parent.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents LBxcg As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LBG As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the radio buttons, these check boxes are independent: any combination of them can be
    ''' checked at once.
    ''' </summary>
    Friend WithEvents cbNodes As System.Windows.Forms.CheckBox
    Friend WithEvents cbInodes As System.Windows.Forms.CheckBox
    Friend WithEvents cbAxis As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cbNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents cbOrders As System.Windows.Forms.CheckBox
    Friend WithEvents LBI1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbMat As System.Windows.Forms.CheckBox
    Friend WithEvents LBA As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabSheet1 As System.Windows.Forms.TabPage
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TabSheet2 As System.Windows.Forms.TabPage
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents TabSheet3 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DataGrid shows whatever DataSource it is given, such as a DataTable. Edits made in the
    ''' grid are written back into that source object.
    ''' </summary>
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Button44 As System.Windows.Forms.Button
    ''' <summary>
    ''' A TextBox Text is always a String. Any numeric use must parse it, and empty or non-numeric
    ''' text makes that conversion fail.
    ''' </summary>
    Friend WithEvents tbLength As System.Windows.Forms.TextBox
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents tbB As System.Windows.Forms.TextBox
    Friend WithEvents tbMz As System.Windows.Forms.TextBox
    Friend WithEvents tbMy As System.Windows.Forms.TextBox
    Friend WithEvents tbN As System.Windows.Forms.TextBox
    Friend WithEvents rdXZ As System.Windows.Forms.RadioButton
    Friend WithEvents rdXY As System.Windows.Forms.RadioButton
    Friend WithEvents Button47 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each of these four-button sets gives a single choice only while its buttons sit in a
    ''' container of their own. Buttons in one shared parent would all exclude each other.
    ''' </summary>
    Friend WithEvents rbMD2CC As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD2CS As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD2CF As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD2SS As System.Windows.Forms.RadioButton
    Friend WithEvents tbNumericN As System.Windows.Forms.TextBox
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents rbMD3CC As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD3CS As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD3CF As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD3SS As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD4CC As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD4CF As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD4CS As System.Windows.Forms.RadioButton
    Friend WithEvents rbMD4SS As System.Windows.Forms.RadioButton
    Friend WithEvents TabSheet4 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Button60 As System.Windows.Forms.Button
    ''' <summary>
    ''' Because these are check boxes and not radio buttons, both can be checked together or both
    ''' left clear.
    ''' </summary>
    Friend WithEvents cbNumerical As System.Windows.Forms.CheckBox
    Friend WithEvents cbAnalytical As System.Windows.Forms.CheckBox
    Friend WithEvents tbNsm As System.Windows.Forms.TextBox
    Friend WithEvents tbNumInt As System.Windows.Forms.TextBox
    Friend WithEvents tbHWays As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' As radio buttons, at most one of these two is checked, provided they share a parent.
    ''' </summary>
    Friend WithEvents rbStodola As System.Windows.Forms.RadioButton
    Friend WithEvents rbCholesky As System.Windows.Forms.RadioButton
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents rbLPMCC As System.Windows.Forms.RadioButton
    Friend WithEvents rbLPMCS As System.Windows.Forms.RadioButton
    Friend WithEvents rbLPMCF As System.Windows.Forms.RadioButton
    Friend WithEvents rbLPMSS As System.Windows.Forms.RadioButton
    Friend WithEvents rbRecScale As System.Windows.Forms.RadioButton
    Friend WithEvents rbLogLog As System.Windows.Forms.RadioButton
    Friend WithEvents rbLog As System.Windows.Forms.RadioButton
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents GBLimits As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked is False by default until it is set in code or by the user.
    ''' </summary>
    Friend WithEvents CBChangeLimits As System.Windows.Forms.CheckBox
    Friend WithEvents tbLmax As System.Windows.Forms.TextBox
    Friend WithEvents tbLmin As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents tbPBMax As System.Windows.Forms.TextBox
    Friend WithEvents tbPBMin As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents CBMPlots As System.Windows.Forms.CheckBox
    Friend WithEvents LBMode As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents LBLenSel As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents cbMarks As System.Windows.Forms.CheckBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents LBXL As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents tbScale As System.Windows.Forms.TextBox
    Friend WithEvents rb2DWarp As System.Windows.Forms.RadioButton
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents rb2DInPlan As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents tbModVals As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lbGTitulo As System.Windows.Forms.Label
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents rbVibAna As System.Windows.Forms.RadioButton
    Friend WithEvents lbString1 As System.Windows.Forms.Label
    Friend WithEvents rbStabAna As System.Windows.Forms.RadioButton
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents lbString2 As System.Windows.Forms.Label
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DataGrid3 As System.Windows.Forms.DataGrid
    Friend WithEvents lbP1 As System.Windows.Forms.Label
    Friend WithEvents lbP2 As System.Windows.Forms.Label
    Friend WithEvents lbP3 As System.Windows.Forms.Label
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents lbOth As System.Windows.Forms.Label
    Friend WithEvents tbAbout As System.Windows.Forms.Label
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents LBxsc As System.Windows.Forms.Label
#End Region

#Region "Section template dialogs"
    ''' <summary>
    ''' Dim at class level is Private, so these dialog references are seen only inside Form0. Having
    ''' one field per dialog type means at most one instance of each is reachable from here at a
    ''' time.
    ''' </summary>
    Dim FrmCU As FormTempCU
    Dim FrmRack As FormTempRack
    Dim FrmZ As FormTempZ
    Dim FrmIT As FormTempIT
    Dim FrmAngle As FormTempAngle
    Dim FrmRectAngle As FormTempRetangular
#End Region
#Region "Section data"
    ''' <summary>
    ''' A Const with no As clause takes the type of its literal, here Integer. It is fixed at
    ''' compile time, so it cannot follow a table whose column count changes at run time.
    ''' </summary>
    Const WallCols = 7 'Numero de columnas en tblWalls
    ''' <summary>
    ''' There is one array for the program, not one per form. Until ReDim or an assignment gives it
    ''' elements, indexing it throws NullReferenceException.
    ''' </summary>
    Public Shared X() As Double ' Coxenadas X de los nodos
    Public Shared Y() As Double ' Coxenadas Y de los nodos
    ''' <summary>
    ''' Every access needs two indices. ReDim Preserve can resize only the last dimension, so
    ''' growing the first one requires a new array and a copy.
    ''' </summary>
    Public Shared Linhas(,) As Double
    ''' <summary>
    ''' An ArrayList stores Object, so value types are boxed on Add and items must be cast back on
    ''' read. The field is Nothing until New ArrayList is assigned.
    ''' </summary>
    Public Shared TickLst As ArrayList
    ''' <summary>
    ''' This is declared Double. Used as a bound or index, it must be converted to an integer type,
    ''' and VB rounds halves to even: CInt(2.5) gives 2 and CInt(3.5) gives 4.
    ''' </summary>
    Public Shared nLinhas As Double
    ''' <summary>
    ''' The single As clause applies to all three names, so each is a DataTable, private to this
    ''' instance and Nothing until created.
    ''' </summary>
    Dim tbNodes, tbWalls, tbMat As DataTable
#End Region
#Region "Cross-section analysis"
    ''' <summary>
    ''' Int16 constant; the value 14 is substituted at compile time everywhere the name is used.
    ''' </summary>
    Const IndMat As Int16 = 14
    ''' <summary>
    ''' Shared Integer that starts at 0 and is seen the same by every form that reads it.
    ''' </summary>
    Public Shared nt As Integer
    ''' <summary>
    ''' Short holds -32768 to 32767. With VB's default overflow checking, adding 1 to 32767 in a
    ''' Short throws OverflowException.
    ''' </summary>
    Public Shared ntList() As Short
    ''' <summary>
    ''' A Boolean defaults to False, and being Shared, a value set from any form is the one every
    ''' other form sees.
    ''' </summary>
    Public Shared FTModSel As Boolean
    ''' <summary>
    ''' After ReDim, each String slot holds Nothing until it is filled.
    ''' </summary>
    Public Shared Out1a() As String
    Public Shared PosMat As Short
    Public Shared NomeMat As String
#End Region
#Region "Member analysis and results"
    ''' <summary>
    ''' The one As clause makes both N1 and N2 Short, each starting at 0.
    ''' </summary>
    Dim N1, N2 As Short
    ''' <summary>
    ''' The two-dimensional array needs both indices on every access. It is Nothing until it is
    ''' sized.
    ''' </summary>
    Dim Def(,) As Double
    Dim Modo As Short
    Dim Out2() As String
    Dim EspList As ArrayList
    ''' <summary>
    ''' Int16 and Short are the same type, so NTC mixes with the Short fields without any
    ''' conversion.
    ''' </summary>
    Dim NTC As Int16
    ''' <summary>
    ''' This field and FrmModeSelec2 below are separate references of the same type. A dialog
    ''' assigned to one is not reachable through the other.
    ''' </summary>
    Dim FrmModelSec As FormModeSelec2
    Dim frmLenSingle As FormLenSingle
    Dim frmLenLog As FormLenLog
    ''' <summary>
    ''' FigsTXT and Figs are separate arrays. Nothing keeps their sizes in step except the code that
    ''' fills them.
    ''' </summary>
    Dim FigsTXT() As String
    Dim Figs(,) As Double
    ''' <summary>
    ''' Numeric Double fields start at 0.0, so reading one before it is set gives zero, not an
    ''' error.
    ''' </summary>
    Dim NumericNx, NumericN As Double
    Dim NumericMy1, NumericMy2 As Double
    Dim NumericPy, NumericQy As Double
    Dim NumericA, NumericB As Double
    Dim vLog() As Double
    Dim NLen As Short
    Dim NumericMz1, NumericMz2 As Double
    Dim NumericPz, NumericQz As Double
    Dim NumericAz As Double
    ''' <summary>
    ''' Until this array is sized, reading it throws NullReferenceException.
    ''' </summary>
    Dim PtosNumeric(,) As Double
    Dim frmNumericN As FormNumericN
    Dim frmNumericMy As FormNumericMy
    Dim frmNumericMz As FormNumericMz
    Dim frmNumericB As FormNumericB
    Dim Out3() As String
    Dim dof As Short
    Dim Graf1 As ArrayList
    ''' <summary>
    ''' All three names get the Int16 type from the one As clause.
    ''' </summary>
    Dim GrafTP, DiagTP, GrafMode As Int16
    Dim Lengths() As Double
    Dim IndLen As Short
    ''' <summary>
    ''' Both are Double and start at 0.0.
    ''' </summary>
    Dim BallX, BallY As Double
    Dim GrafLST As ArrayList
    Dim DiagLST As ArrayList
    ''' <summary>
    ''' PointF is a structure, so each array element is a value. Copying an element out and changing
    ''' the copy leaves the array unchanged, so elements must be written back by index.
    ''' </summary>
    Dim BallPos() As PointF
    Dim LineMark() As PointF
    Dim FrmModeSelec2 As FormModeSelec2
    ''' <summary>
    ''' Shared like ntList, with the same Short range. Its contents are separate from ntList, so
    ''' filling one does not change the other.
    ''' </summary>
    Public Shared ntList2() As Short
    ''' <summary>
    ''' Shared and False by default, independent of FTModSel.
    ''' </summary>
    Public Shared FTModeSel2 As Boolean
    Dim NXL As Short
    ''' <summary>
    ''' Sized separately from NXL, so code indexing it must keep XLInd inside the array's actual
    ''' bounds.
    ''' </summary>
    Dim tbXL() As Double
    Dim XLInd As Short
    ''' <summary>
    ''' One shared flag for the program, False until it is set.
    ''' </summary>
    Public Shared Opt3D As Boolean
    ''' <summary>
    ''' A two-dimensional String array; every cell is Nothing until filled.
    ''' </summary>
    Dim Out4(,) As String
    ''' <summary>
    ''' Short, so it shares the range and overflow behaviour shown for ntList.
    ''' </summary>
    Dim Nsm As Short
#End Region
#Region "Help texts"
    ''' <summary>
    ''' Because these are Shared, there is only one help title and text at a time. Setting them from
    ''' any form replaces what every reader sees, and both are Nothing until they are first set.
    ''' </summary>
    Public Shared helpTitulo As String
    Public Shared helpTexto As String
#End Region

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

End Class
