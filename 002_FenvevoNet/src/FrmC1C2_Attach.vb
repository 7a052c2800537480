' Declares a Windows Forms form's private working state and the references to its controls, with
' no methods of its own. Being Partial, other declarations of FrmC1C2_Attach in the project merge
' into this one class and can use these fields directly. Most controls come from the
' Material.Design library, and each is declared WithEvents so that handlers with Handles clauses
' can attach to its events.
Imports System.Threading
Imports Material.Design
Imports Material.Extensions
Imports System.ComponentModel
Imports Material
Partial Public Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Class-level Boolean, so it starts as False when the form is constructed.
    ''' </summary>
    Dim HaveError As Boolean
    ''' <summary>
    ''' The four indicator strings start as Nothing, not as text, until something assigns them, so
    ''' calling a member such as Length before then throws.
    ''' </summary>
    Dim IndcSalInc As String
    Dim IndcSalSpo As String
    Dim IndcExpInc As String
    Dim IndcExpSpo As String
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact (0.1 + 0.2 equals 0.3 exactly), and both fields start at
    ''' 0.
    ''' </summary>
    Dim payFirst, payFirstSpo As Decimal
    ''' <summary>
    ''' In a VB Dim list, the trailing As Boolean applies to every name before it, so all eight
    ''' flags are Boolean and each starts False.
    ''' </summary>
    Dim chkFlag1Inc, chkFlag2Inc, chkFlag3Inc, chkFlag4Inc, chkFlag1Spo, chkFlag2Spo, chkFlag3Spo, chkFlag4Spo As Boolean
    Dim chkFlagInc As Boolean
    Dim chkFlagSpo As Boolean
    ''' <summary>
    ''' Both Integer fields start at 0 on construction.
    ''' </summary>
    Dim countY As Integer
    Dim iEror As Integer
#Region "Designer"
    ''' <summary>
    ''' With WithEvents, assigning a new control to the field moves any Handles-bound handlers from
    ''' the old control to the new one.
    ''' </summary>
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    ''' <summary>
    ''' iTextNumber, iChkBox and iButton are Material.Design control types, so their members follow
    ''' that library rather than the standard TextBox, CheckBox and Button.
    ''' </summary>
    Friend WithEvents txtSaYear2Spo As Material.Design.iTextNumber
    Friend WithEvents ckbAver2Spo As Material.Design.iChkBox
    Friend WithEvents ckbAverSpo As Material.Design.iChkBox
    Friend WithEvents ckbPayFSpo As Material.Design.iChkBox
    Friend WithEvents ckbSaLastMSpo As Material.Design.iChkBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtSaYearSpo As Material.Design.iTextNumber
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents IButton1 As Material.Design.iButton
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents IControlNaviUnder1 As Fenvevo.Net.iControlNaviUnder
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can touch these
    ''' controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Disposing this container disposes every component added to it, such as a non-visual timer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label112 As Windows.Forms.Label
    Friend WithEvents Label111 As Windows.Forms.Label
    Friend WithEvents Label110 As Windows.Forms.Label
    Friend WithEvents Label109 As Windows.Forms.Label
    Friend WithEvents Label108 As Windows.Forms.Label
    ''' <summary>
    ''' FlowLayoutPanel places its child controls one after another and wraps them onto a new row or
    ''' column when space runs out.
    ''' </summary>
    Friend WithEvents FlowLayoutPanel1 As Windows.Forms.FlowLayoutPanel
#End Region
End Class
