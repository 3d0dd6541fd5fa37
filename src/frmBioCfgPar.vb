Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.Web
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBioCfgPar
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    '------------------------------------------------
    '- PROPIEDADES
    Private frmDemo As frmDemoCALRAZO
    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    Private m_bEnableButtons As Boolean
    ''' <summary>
    ''' Field initializers run before the body of New, so this ToolTip exists before
    ''' InitializeComponent creates the controls it will be attached to.
    ''' </summary>
    Private m_oToolTip As New System.Windows.Forms.ToolTip
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is
    ''' set. A handler that touches these controls must therefore marshal to the UI thread, for
    ''' example through Invoke.
    ''' </summary>
    Private WithEvents m_oTimer As System.Timers.Timer
    ''' <summary>
    ''' Counted down once per 100 ms tick of m_oTimer. Each wait for the terminal's answer starts
    ''' it at 20, so an answer that never comes ends the wait after about 2 s.
    ''' </summary>
    Private m_iTimeOut As Short
    '------------------------------------------------
    '- Constantes de Paramétros de Configuracion
    Private Const MAX_PAR_CFG As Short = 42
    Private Const MAX_PAR_NET As Short = 18
    ''' <summary>
    ''' Only 35 of the 42 parameter slots count as shown. This must stay at or below MAX_PAR_CFG,
    ''' because any index up to this count has to fit in m_iValCfg, whose last index is 42.
    ''' </summary>
    Private Const NUM_PAR_CFG As Short = 35 ' Nº de parametros a mostrar
    ''' <summary>
    ''' This equals MAX_PAR_NET, so all 18 network slots count as shown.
    ''' </summary>
    Private Const NUM_PAR_NET As Short = 18 ' Nº de parametros a mostrar
    '


    Private m_iValCfg(MAX_PAR_CFG) As Integer
    ''' <summary>
    ''' VB array declarations give the upper bound, not the length. This array therefore holds 19
    ''' strings, indices 0 to 18, and the Integer array above holds 43, indices 0 to 42. Numbering
    ''' from 1 indexes both directly. String elements start as Nothing, not as empty strings, and
    ''' the Integer elements start at 0.
    ''' </summary>
    Private m_sValNet(MAX_PAR_NET) As String
    '------------------------------------------------
    '- Constantes de Ventana
    Private Const INI_MIS_WIN As Short = 450
    Private Const INI_MIS_FRAME As Integer = 455
    Private Const INI_MIS_CMD As Integer = 460
    '
    Private Const INI_MIS_TIP_CMD As Integer = 470
    Private Const INI_MIS_ERR As Integer = 480

    ''' <summary>
    ''' The network bases step by 20 (490, 510, 530), which leaves room for 18 network entries. A
    ''' base plus a network parameter number from 1 to 18 stays below the next base.
    ''' </summary>
    Private Const INI_MIS_LAB_NET As Integer = 490
    Private Const INI_MIS_TIP_NET As Integer = 510

    ''' <summary>
    ''' Each CFG label base is followed by a tip base 45 higher, and the next label base comes 45
    ''' after that (530, 575, 620, 665, 710, 755). A base plus a parameter number up to MAX_PAR_CFG
    ''' (42) therefore stays below the next base. Raising MAX_PAR_CFG past 44 would run into the
    ''' next range.
    ''' </summary>
    Private Const INI_MIS_LAB_CFG1 As Integer = 530
    Private Const INI_MIS_TIP_CFG1 As Integer = 575

    Private Const INI_MIS_LAB_CFG2 As Integer = 620
    Private Const INI_MIS_TIP_CFG2 As Integer = 665

    Private Const INI_MIS_LAB_CFG3 As Integer = 710
    Private Const INI_MIS_TIP_CFG3 As Integer = 755
    '------------------------------------------------
    '- Constantes de Tipos de Datos
    Private Const TIP_NONE As Byte = 0
    ''' <summary>
    ''' TIP_NONE, above, is 0, which is the value a Byte holds before it is assigned. An unset type
    ''' field therefore reads as TIP_NONE.
    ''' </summary>
    Private Const TIP_BIOMAX2 As Byte = 1
    Private Const TIP_KBIO2_ON As Byte = 2
    Private Const TIP_KBIO2_OF As Byte = 3

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent returns, so any setup that reads or
    ''' changes a control must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
