Public Class FrmAutoPrint

    ' Auto-Print reports.
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Dim objgraph As System.Drawing.Graphics
        Dim objsize2 As System.Drawing.SizeF
        objgraph = System.Drawing.Graphics.FromHwnd(System.IntPtr.Zero)
        ' Form width is Label1's text width at 12pt plus 100, and height is 0.38 of that, e.g.
        ' text 600 gives 700 by 266.
        Using measureFont As New Font("Microsoft sans serif", 12)
            objsize2 = objgraph.MeasureString(Label1.Text, measureFont)
        End Using
        objgraph.Dispose()
        Me.Width = objsize2.Width + 100 ' Add, so that it has room between text and edge of form.
        Me.Height = Me.Width * 0.38

    End Sub


    Private Sub FrmAutoPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.AppIcon
    End Sub

    Private Sub btnSetup_Click(sender As Object, e As EventArgs) Handles btnSetup.Click

        Using frmEdit = New FrmAutoPrintSetup
            Call frmEdit.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' The button's DialogResult closes the form with OK.
    ''' </summary>
    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click

        '  Button has dialog OK

    End Sub

End Class
