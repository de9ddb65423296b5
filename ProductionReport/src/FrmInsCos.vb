''' <summary>
''' Dialog for choosing or typing an alias for the insurance company name passed in, offering the
''' distinct values of Crab.oInsAliasDic plus casing buttons, and returning OK only when an alias is
''' present.
''' </summary>
Public Class FrmInsCos

    Public Sub New(Optional ByVal oInsCo As String = Nothing, Optional oAlias As String = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        Dim hs As New HashSet(Of String)(Crab.oInsAliasDic.Values)  ' Remove dups from list of Insurance Co. aliases
        cbxInsAlias.Items.AddRange(hs.ToArray)

        lblName.Text = oInsCo

        ' VB treats an empty string as equal to Nothing, so an empty alias also gets the default:
        ' the first space-separated word, title-cased, e.g. "acme mutual" gives "Acme".
        If oAlias = Nothing Then
            cbxInsAlias.Text = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(oInsCo.Split(" "c)(0))
        Else
            cbxInsAlias.Text = oAlias
        End If

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' A blank alias closes with Cancel.
        If cbxInsAlias.Text <> String.Empty Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub FrmInsCos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        cbxInsAlias.Focus()
    End Sub

    Private Sub rbnProper_CheckedChanged(sender As Object, e As EventArgs) Handles rbnProper.CheckedChanged
        ' Unlike ToTitleCase, ProperCase also lowers all-caps words, e.g. "ACME" becomes "Acme".
        If rbnProper.Checked Then cbxInsAlias.Text = StrConv(cbxInsAlias.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub rbnUpper_CheckedChanged(sender As Object, e As EventArgs) Handles rbnUpper.CheckedChanged
        If rbnUpper.Checked Then cbxInsAlias.Text = cbxInsAlias.Text.ToUpper()
    End Sub
End Class
