<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base Form releases its window handle and resources even if
        ' disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so the managed container
            ' is left alone and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clauses on these controls attach automatically when the field is
    ''' assigned, and detach from the old control if the field is reassigned.
    ''' </summary>
    Friend WithEvents btnHTML As Button
    Friend WithEvents BtnLoop As Button
    Friend WithEvents pnlSearch As Panel
    Friend WithEvents btnSearch As Button
    Friend WithEvents tbxSearch As TextBox
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents btnFacebook As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Button2 As Button
    Friend WithEvents chkShowDash As CheckBox
    Friend WithEvents SendScreenShotToSupportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BtnUpdate As Button
    Friend WithEvents SendWebPageLinkViaTextToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents BtnWarranty As Button
    Friend WithEvents ClassPropertiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents llbAddToList As LinkLabel
    Friend WithEvents cbxLocations As ComboBox
    Friend WithEvents lblLocations As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button1 As Button

    Private oErrorLoc As String
    Public oSchedAmount As Decimal
    Private oTotalAmt As Decimal
    Private oWriterList As List(Of String)
    Private oBodyList As List(Of String)
    Private oPaintList As List(Of String)
    Private oMechList As List(Of String)
    Private oPhaseList As List(Of String)
    Private oSend As Boolean
    ''' <summary>
    ''' Byte fields hold 0 to 255; with VB's default overflow checking, storing 256 or a negative
    ''' index raises OverflowException rather than wrapping.
    ''' </summary>
    Private oROIndex As Byte
    Private oPhaseIndex As Byte
    Private oSubletFilterLetter As Object
    Private Const SupportPhoneNumber As String = "(555) 555-0100"
    Private Const SUPPORT_PHONE As String = "(555) 555-0100"
    ''' <summary>
    ''' Index values passed to GetDeviceCaps: HORZRES and VERTRES return the scaled screen size in
    ''' pixels, while DESKTOPHORZRES and DESKTOPVERTRES return the physical desktop size.
    ''' </summary>
    Private Const HORZRES As Short = 8
    Private Const VERTRES As Short = 10
    Private Const DESKTOPHORZRES As Short = 118
    Private Const DESKTOPVERTRES As Short = 117

    ''' <summary>
    ''' A device context from GetDC must be handed back through ReleaseDC with the same window
    ''' handle; passing IntPtr.Zero gets the whole screen.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetDC")> _
    Public Shared Function GetDC(ByVal hWnd As IntPtr) As IntPtr
    End Function

    <System.Runtime.InteropServices.DllImport("gdi32.dll", EntryPoint:="GetDeviceCaps")> _
    Public Shared Function GetDeviceCaps(ByVal hdc As IntPtr, ByVal nIndex As Short) As Short
    End Function

    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="ReleaseDC")> _
    Public Shared Function ReleaseDC(ByVal hWnd As IntPtr, ByVal hdc As IntPtr) As Short
    End Function
End Class
