''' <summary>
''' Shows the program's name, version, company, copyright and description from the assembly.
''' </summary>
Public Class FrmAbout
    Private Sub FrmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
        With My.Application.Info
            Me.Text = "About " & .Title
            lblProduct.Text = .ProductName
            lblVersion.Text = "Version " & .Version.ToString
            lblCompany.Text = .CompanyName
            lblCopyright.Text = .Copyright
            lblDescription.Text = .Description
        End With
    End Sub
End Class
