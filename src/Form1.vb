' Declares the program's main window as a partial Windows Forms class, together with the shared
' Main entry point that starts it. Main runs the message loop on the default instance
' My.Forms.Form1. Creating that instance calls the constructor, which builds every control through
' InitializeComponent before the window is shown. Private fields keep numeric, text and flag state
' on that one instance for as long as the window is open. Dispose releases the designer's
' component container when the form closes.
#Region " Imports "

Imports System
Imports System.Math
Imports Microsoft.VisualBasic.ControlChars

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Windows Forms must run on a single-threaded apartment thread, because COM-based features
    ''' such as common dialogs, the clipboard and drag-and-drop need it; the print dialogs declared
    ''' below are among them.
    ''' </summary>
    <STAThread()>
    Public Shared Sub Main()
        ' Application.Run blocks until this form closes, and then the process returns from Main.
        ' My.Forms.Form1 creates the default instance on first access, so later uses of
        ' My.Forms.Form1 get this same running window.
        Application.Run(My.Forms.Form1)
    End Sub

    ''' <summary>
    ''' Until code assigns them, the Double fields read 0, the Boolean fields read False and the
    ''' String fields read Nothing, so code that reads them must cope with those starting values.
    ''' </summary>
    Private GLKConst As Double
    Private GLKMultiplier As Double
    Private GLVolRatio As Double
    Private GLGraRatio As Double
    Private GLGrav As Boolean
    Private GLPresText As String
    Private GLFlowText As String
    ''' <summary>
    ''' KLookUp is the only Integer in this group and, like the other fields, it starts at 0.
    ''' </summary>
    Private LLKConst As Double
    Private KLookUp As Integer
    Private LLFUSelected As Boolean
    Private LLPuSelected As Boolean
    Private LLPresText As String
    Private LLFlowText As String
    Private LLGrav As Boolean
    Private LLCalcPressed As Boolean

    ''' <summary>
    ''' Visual Basic array bounds are upper bounds, not counts, so this array is 15 by 7: indexes
    ''' run 0 to 14 and 0 to 6, giving 105 elements in all, each starting at 0.
    ''' </summary>
    Private GLKpsia(14, 6) As Double
    Private GLPUMult As Double
    Private GLFUMult As Double
    ''' <summary>
    ''' With an upper bound of 14, GLGasVol and GLGasGra each have 15 elements, the same as the
    ''' first dimension of GLKpsia. Index 15 in any of the three raises IndexOutOfRangeException.
    ''' </summary>
    Private GLGasVol(14) As Double
    Private GLGasGra(14) As Double

    ''' <summary>
    ''' Private state, unlike the Friend control fields, so it cannot be reached from other classes
    ''' in the assembly.
    ''' </summary>
    Private SGM As Double
    Private VISCM As Double
    Private VISCB As Double
    Private SGB As Double
    Private VFacWarn As Boolean
    Private DiscAcc As Boolean
    Private UsePSIG As Boolean
    Private UserFluid As Boolean
    ''' <summary>
    ''' LiqTLL, LiqTUL and GasTLL sit here, while GasTUL is declared further down among the control
    ''' fields. Moving the declarations does not change behaviour.
    ''' </summary>
    Private LiqTLL As Double
    Private LiqTUL As Double
    Private GasTLL As Double
    ''' <summary>
    ''' WithEvents lets a method in this class subscribe to a control's events with a Handles
    ''' clause. Reassigning such a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents tbVisc As System.Windows.Forms.TabPage
    Friend WithEvents tbHole As System.Windows.Forms.TabPage
    Friend WithEvents hsSolveBox As System.Windows.Forms.GroupBox
    Friend WithEvents hsLohmsRB As System.Windows.Forms.RadioButton
    Friend WithEvents hsHoleSizeRB As System.Windows.Forms.RadioButton
    Friend WithEvents hsCalcPB As System.Windows.Forms.Button
    Friend WithEvents hsUnitsCB As System.Windows.Forms.ComboBox
    Friend WithEvents hsOutputUnits As System.Windows.Forms.Label
    Friend WithEvents hsOutputName As System.Windows.Forms.Label
    Friend WithEvents hsInputName As System.Windows.Forms.Label
    Friend WithEvents hsInputUnits As System.Windows.Forms.Label
    Friend WithEvents hsOutputBox As System.Windows.Forms.TextBox
    Friend WithEvents hsInputBox As System.Windows.Forms.TextBox
    Friend WithEvents viscCalcOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents viscCalcTempBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents viscCalcTempText As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents viscCalcLiqBox As System.Windows.Forms.ComboBox
    Friend WithEvents viscCalcVisc As System.Windows.Forms.TextBox
    Friend WithEvents viscCalcSG As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents viscCalcPB As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Private GasTUL As Double
    ''' <summary>
    ''' InitializeComponent creates and lays out the controls. Until it returns, every WithEvents
    ''' control field is Nothing, so code that touches controls must go after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True when called through Dispose() and False when called from the
        ' finalizer. Other managed objects may only be touched in the True case.
        If disposing Then
            ' components can be Nothing if the designer never created the container, which is why
            ' it is checked before the call.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever the value of disposing, so the window handle and child
        ' controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Prefixes are shared across control types: tbLL, tbGL, tbSales, tbVisc and tbHole are
    ''' TabPages, while tbLLIn1 and tbGLK are TextBoxes. Check the declared type before changing one
    ''' of these names.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lbLLOut1 As System.Windows.Forms.Label
    Friend WithEvents lbLLIn3 As System.Windows.Forms.Label
    Friend WithEvents lbLLIn2 As System.Windows.Forms.Label
    Friend WithEvents lbLLIn1 As System.Windows.Forms.Label
    Friend WithEvents lbLLOut1U As System.Windows.Forms.Label
    Friend WithEvents lbLLIn3U As System.Windows.Forms.Label
    Friend WithEvents lbLLIn2U As System.Windows.Forms.Label
    Friend WithEvents lbLLIn1U As System.Windows.Forms.Label
    Friend WithEvents tbLLOut1 As System.Windows.Forms.TextBox
    Friend WithEvents tbLLIn3 As System.Windows.Forms.TextBox
    Friend WithEvents tbLLIn2 As System.Windows.Forms.TextBox
    Friend WithEvents tbLLIn1 As System.Windows.Forms.TextBox
    Friend WithEvents pbLLCalc As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbLLFU As System.Windows.Forms.ComboBox
    Friend WithEvents cbLLPU As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbLLLohms As System.Windows.Forms.RadioButton
    Friend WithEvents rbLLFlow As System.Windows.Forms.RadioButton
    Friend WithEvents rbLLUpPress As System.Windows.Forms.RadioButton
    Friend WithEvents pbLLHelp As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbGLLohms As System.Windows.Forms.RadioButton
    Friend WithEvents rbGLFlow As System.Windows.Forms.RadioButton
    Friend WithEvents rbGLUpPres As System.Windows.Forms.RadioButton
    Friend WithEvents lbGLOut1U As System.Windows.Forms.Label
    Friend WithEvents lbGLIn3U As System.Windows.Forms.Label
    Friend WithEvents lbGLIn2U As System.Windows.Forms.Label
    Friend WithEvents lbGLIn1U As System.Windows.Forms.Label
    Friend WithEvents lbGLOut1 As System.Windows.Forms.Label
    Friend WithEvents lbGLIn3 As System.Windows.Forms.Label
    Friend WithEvents lbGLIn2 As System.Windows.Forms.Label
    Friend WithEvents lbGLIn1 As System.Windows.Forms.Label
    Friend WithEvents tbGLOut1 As System.Windows.Forms.TextBox
    Friend WithEvents tbGLIn3 As System.Windows.Forms.TextBox
    Friend WithEvents tbGLIn2 As System.Windows.Forms.TextBox
    Friend WithEvents tbGLIn1 As System.Windows.Forms.TextBox
    Friend WithEvents cbGLTUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbGLTemp As System.Windows.Forms.TextBox
    Friend WithEvents cbGLFU As System.Windows.Forms.ComboBox
    Friend WithEvents cbGLPU As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbGLGasSel As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel raises LinkClicked, not Click, when its link text is clicked.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cbLLFluid As System.Windows.Forms.ComboBox
    Friend WithEvents tbLLVC As System.Windows.Forms.TextBox
    Friend WithEvents tbLLSG As System.Windows.Forms.TextBox
    Friend WithEvents tbLLTemp As System.Windows.Forms.TextBox
    Friend WithEvents lbLLTemp As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbLLVFac As System.Windows.Forms.TextBox
    Friend WithEvents rbLLVFCal As System.Windows.Forms.RadioButton
    Friend WithEvents rbLLVFME As System.Windows.Forms.RadioButton
    Friend WithEvents gbLLVFAC As System.Windows.Forms.GroupBox
    Friend WithEvents cbLLTU As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbLL As System.Windows.Forms.TabPage
    Friend WithEvents tbGL As System.Windows.Forms.TabPage
    Friend WithEvents tbSales As System.Windows.Forms.TabPage
    Friend WithEvents tbGLK As System.Windows.Forms.TextBox
    Friend WithEvents pbGlHelp As System.Windows.Forms.Button
    Friend WithEvents lbGLSon As System.Windows.Forms.Label
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu classes. A MenuItem raises Click,
    ''' which a method can handle through these WithEvents fields.
    ''' </summary>
    Friend WithEvents MenuAbout As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuWhyLohms As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAbt As System.Windows.Forms.MenuItem
    Friend WithEvents miExit As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' PrintDocument raises PrintPage once for each page it outputs. PrintPreviewDialog shows that
    ''' same output when its Document property refers to it, and PrintDialog picks the printer
    ''' settings for it.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents miPrintPre As System.Windows.Forms.MenuItem
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents pbGLCAL As System.Windows.Forms.Button
    Friend WithEvents pbGLExit As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pbLLExit As System.Windows.Forms.Button
    Friend WithEvents lbGLCTUnit As System.Windows.Forms.Label
    Friend WithEvents tbGLTCrit As System.Windows.Forms.TextBox
    Friend WithEvents tbGLPCrit As System.Windows.Forms.TextBox
    Friend WithEvents lbGLCPUnit As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

#End Region

End Class
