''' <summary>
''' Tells the user that this version is below the minimum version and must be upgraded; the
''' program closes after it.
''' </summary>
Public Class FrmMustUpgrade
    Private Sub FrmMustUpgrade_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
        lblMessage.Text = "This version (" & S.Ver & ") is no longer supported. Version " & oClSeShopProgram.MinimumVersion &
            " or later is required." & vbCrLf & vbCrLf & "Please install the current version (" & oClSeShopProgram.CurrentVersion &
            ") and start the program again. Call support at " & S.PhoneSupport & " with any questions."
    End Sub
End Class
