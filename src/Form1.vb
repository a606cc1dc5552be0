' Declares the main form's controls and the form-level state that its event code works on, as the
' field half of a partial class. The controls include two Windows Forms timers, a five-by-five
' grid of text boxes named by row and column, a list box, buttons and a picture box. Each control
' field is declared WithEvents, so handlers elsewhere in the class can bind with Handles clauses.
' Three two-dimensional string arrays and an MCI alias string are shared by every method of the
' form, and a native entry point into the Windows multimedia library is declared for sending MCI
' command strings.
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches the
    ''' Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can update labels
    ''' and text boxes directly without Invoke, but a slow handler also stalls the form.
    ''' </summary>
    Friend WithEvents Timer1_Zikoku As System.Windows.Forms.Timer
    Friend WithEvents Lb_time1 As System.Windows.Forms.Label
    Friend WithEvents sp_a As System.Windows.Forms.Label
    Friend WithEvents sp_b As System.Windows.Forms.Label
    Friend WithEvents Lb_time2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' The DK_r_c text boxes form a grid where r and c each run from 1 to 5, giving 25 boxes; for
    ''' example, DK_3_2 is row 3, column 2.
    ''' </summary>
    Friend WithEvents DK_1_2 As System.Windows.Forms.TextBox
    Friend WithEvents DK_1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DK_1_4 As System.Windows.Forms.TextBox
    Friend WithEvents DK_1_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DK_C1a As System.Windows.Forms.Label
    Friend WithEvents DK_C1b As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents DK_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents DK_5_1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents DK_4_1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents DK_3_1 As System.Windows.Forms.TextBox
    Friend WithEvents DK_1_5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents DK_5_5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents DK_4_5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents DK_3_5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents DK_2_5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents DK_5_4 As System.Windows.Forms.TextBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents DK_4_4 As System.Windows.Forms.TextBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents DK_3_4 As System.Windows.Forms.TextBox
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents DK_2_4 As System.Windows.Forms.TextBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents DK_5_3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents DK_4_3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents DK_3_3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents DK_2_3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents DK_5_2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents DK_4_2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents DK_3_2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents DK_2_2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tx_DKname2 As System.Windows.Forms.TextBox
    Friend WithEvents DK_List As System.Windows.Forms.ListBox
    Friend WithEvents Lb_zikoku As System.Windows.Forms.Label
    Friend WithEvents Bt_DKList As System.Windows.Forms.Button
    Friend WithEvents LB_T4 As System.Windows.Forms.Label
    ''' <summary>
    ''' This second timer also ticks on the UI thread, so its handler never runs at the same time as
    ''' the first timer's handler.
    ''' </summary>
    Friend WithEvents Timer2_Zikoku As System.Windows.Forms.Timer
    Friend WithEvents DKF_B1 As System.Windows.Forms.Label
    Friend WithEvents DK_aF1 As System.Windows.Forms.Label
    Friend WithEvents DK_aF2 As System.Windows.Forms.Label
    Friend WithEvents DK_aF3 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Bt_zidou As System.Windows.Forms.Button

    ''' <summary>
    ''' Once a device has been opened under this alias, MCI commands sent through mciSendString can
    ''' refer to it by this name, so every command aimed at the same device must use the same
    ''' string.
    ''' </summary>
    Private aliasName As String = "music1"
    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until a ReDim sizes it, and
    ''' indexing one before that throws a NullReferenceException.
    ''' </summary>
    Private DSP1(,) As String
    Private DSP2(,) As String
    Private DSP3(,) As String

    ''' <summary>
    ''' With Auto, the Unicode form of mciSendString is used on Windows NT-family systems. The reply
    ''' is written into the StringBuilder, bufferSize should not exceed its capacity, and
    ''' IntPtr.Zero means no callback window. A return of zero means success, and any other value is
    ''' an MCI error code.
    ''' </summary>
    Private Declare Auto Function mciSendString Lib "winmm.dll" _
    (ByVal command As String, _
    ByVal buffer As System.Text.StringBuilder, _
    ByVal bufferSize As Integer, _
    ByVal hwndCallback As IntPtr) As Integer

End Class
