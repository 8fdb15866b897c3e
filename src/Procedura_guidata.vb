' Declares the state that the members of the partial form class Procedura_guidata share:
' connection and automatic-search state, the parameter array, integer codes for value layouts,
' offline copies of the PID and PWM test settings, unit-of-measure strings, a chart object and the
' references to the designer's controls. None of these fields is assigned here, so each starts at
' its language default (zero, False or Nothing) until some member of the class sets it. Because
' they are instance fields, each open copy of the form keeps its own values, and they carry state
' from one event handler to the next. Option Explicit On with Option Infer Off means every
' variable in this file must be declared and typed explicitly. The Win32 GetActiveWindow import at
' the end lets the class ask for the handle of the active window.
Option Explicit On
Option Infer Off
Imports Controlli
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports ZedGraph

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Private cult As String
    Private fw As Integer
    ''' <summary>
    ''' Public, unlike the fields around it, so code outside the form can read or replace it
    ''' directly; as a String field it holds Nothing, not text, until something assigns it.
    ''' </summary>
    Public inifile As String

    ''' <summary>
    ''' Per-instance fields, so two open instances of this form never share connection or
    ''' automatic-search state; any member that changes them changes what every later handler on the
    ''' same form sees.
    ''' </summary>
    Private ConnessioneAttuale As tipo_connessione
    Private RicercaAutomatica As tipo_ricerca_automatica

    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until a ReDim or an assignment gives it
    ''' storage; indexing it or reading its Length before then throws a NullReferenceException.
    ''' </summary>
    Public Parametri() As tipo_parametro

    Private MyBar As tipo_barra
    ''' <summary>
    ''' Six distinct integer codes, 0 through 5, naming the layouts high byte, low byte, unsigned
    ''' short, signed short, long and float. They are Public Const, so the compiler copies the
    ''' literal values into any code that refers to them; renumbering one means rebuilding every
    ''' caller, and two codes must never share a value or comparisons against them could no longer
    ''' tell the layouts apart.
    ''' </summary>
    Public Const _BYTE_ALTO_ As Integer = 0
    Public Const _BYTE_BASSO_ As Integer = 1
    Public Const _UNSIGNED_SHORT_ As Integer = 2
    Public Const _SIGNED_SHORT_ As Integer = 3
    Public Const _LONG_ As Integer = 4
    Public Const _FLOAT_ As Integer = 5

    'VARIABILI AGGIUNTE PER GESTIONE PROCEDURA SENZA MODBUS PER LA SCRITTURA PER LA SCRITTURA OFFLINE
    '------------------------------------------------------------------

    Private SetpointPidTestCfg As Single, ProporzionalePidTestCfg As Single, IntegralePidTestCfg As Single, DerivataPidTestCfg As Single, ManResetPidTestCfg As Single
    ''' <summary>
    ''' Stored as Integer while the PID values declared above are Single, so these two hold whole
    ''' numbers only; both start at 0, and nothing in these declarations imposes a range on either
    ''' or an order between them.
    ''' </summary>
    Private PWMMaxTestCfg As Integer
    Private PWMMinTestCfg As Integer

    ''' <summary>
    ''' A Boolean field, so it is False until a member of the class sets it.
    ''' </summary>
    Private AggiornamentoLento_TestCFG As Boolean

    ''' <summary>
    ''' Starts as Nothing. In VB, joining Nothing with the &amp; operator yields empty text rather
    ''' than an error, but calling a String method such as Length or Trim on it throws a
    ''' NullReferenceException.
    ''' </summary>
    Private StringaUscitaTestCfg As String
    ''' <summary>
    ''' Unit strings kept apart from the controls that show them, so they stay readable after the
    ''' labels change; like the string above, each is Nothing until assigned.
    ''' </summary>
    Private UnitaMisura_Uscita1 As String
    Private UnitaMisura_Ingresso As String

    ''' <summary>
    ''' One chart object per form instance, held in a field so that every member of the class works
    ''' on the same chart.
    ''' </summary>
    Private Grafico As tipo_grafico

    ''' <summary>
    ''' Container that the designer pattern uses for non-visual components; disposing a
    ''' System.ComponentModel.Container also disposes every component added to it, so anything
    ''' placed in it shares the container's lifetime.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region " Controlli form"

    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the assembly, and WithEvents lets
    ''' Handles clauses bind to its events; assigning a new object to one of these fields detaches
    ''' the handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label_UnitaMisuraUscita1_2 As System.Windows.Forms.Label
    Friend WithEvents LabelFineScalaIngresso As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents LabelDiIngressoVengonoConvertitiIn_2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_FineScalaUscita1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_UnitaMisuraUscita1_1 As System.Windows.Forms.Label
    Friend WithEvents LabelInizioScalaIngresso As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents LabelDiIngressoVengonoConvertitiIn_1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_InizioScalaUscita1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTipoUscita1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Typed as the project's own DratefenTabPage and DratefenGroupBox classes rather than the
    ''' standard Windows Forms ones, so the designer has to create instances of exactly these types
    ''' for the fields to be set.
    ''' </summary>
    Friend WithEvents TabPage3 As EasyZDAQPID.DratefenTabPage
    Friend WithEvents TabPage2 As EasyZDAQPID.DratefenTabPage
    Friend WithEvents GroupBoxIngresso1 As EasyZDAQPID.DratefenGroupBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label_Filtraggio As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox_TC_CJ As EasyZDAQPID.DratefenGroupBox
    Friend WithEvents ComboBox_ColdJunction As System.Windows.Forms.ComboBox
    Friend WithEvents Label_GiuntoFreddo_CorrenteAttiva As System.Windows.Forms.Label
    Friend WithEvents Label_FineScalaIngresso As System.Windows.Forms.Label
    Friend WithEvents Label_InizioScalaIngresso As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_Filtraggio As System.Windows.Forms.TrackBar
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents CmbBoxInputType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents nudFineScala1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents nudInizioScala1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabPage31 As EasyZDAQPID.DratefenTabPage
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    ''' <summary>
    ''' The stop button, the progress bar and the start button for the search are separate controls,
    ''' so any code that switches between searching and idle has to update each of them itself.
    ''' </summary>
    Friend WithEvents btnStopRicAut As System.Windows.Forms.Button
    Friend WithEvents pBarRicercaAut As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage30 As EasyZDAQPID.DratefenTabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOffline As System.Windows.Forms.Button
    Friend WithEvents btnRicercaAut As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage35 As EasyZDAQPID.DratefenTabPage
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label_version As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    ''' <summary>
    ''' The tab control that hosts the DratefenTabPage fields declared in this region; which page
    ''' belongs to which parent is decided where the controls are built, not by these declarations.
    ''' </summary>
    Friend WithEvents Tab As EasyZDAQPID.DratefenTabControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox6 As EasyZDAQPID.DratefenGroupBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents ButtonInviaModeTest As System.Windows.Forms.Button
    Friend WithEvents ComboBoxPIDModeTest As System.Windows.Forms.ComboBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_sendClone As System.Windows.Forms.Button
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like ProgressBar2 further down, a standard ProgressBar, whose Value must stay within Minimum
    ''' and Maximum or setting it throws an ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents pBarMult As System.Windows.Forms.ProgressBar
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown keeps its Value inside its Minimum and Maximum and returns it as a Decimal,
    ''' so code that uses it as an address has to convert it to an integer type.
    ''' </summary>
    Friend WithEvents numAddrSendMult As System.Windows.Forms.NumericUpDown
    Friend WithEvents DratefenGroupBox9 As EasyZDAQPID.DratefenGroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents DratefenGroupBox10 As EasyZDAQPID.DratefenGroupBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label225 As System.Windows.Forms.Label

#End Region

    ''' <summary>
    ''' A Declare statement inside a class is implicitly Shared, so it is called as
    ''' Procedura_guidata.GetActiveWindow without an instance. The Win32 function returns the handle
    ''' of the active window attached to the calling thread's message queue, or IntPtr.Zero when
    ''' there is none, so callers must allow for a zero handle.
    ''' </summary>
    Public Declare Function GetActiveWindow Lib "user32.dll" () As IntPtr
End Class
