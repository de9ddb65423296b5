''' <summary>
''' Edits the alias of one RO held in a DataRow: Add appends slash-separated text, Revert rebuilds
''' it from the numeric RO, and Save writes it to the row and passes it to ClsRO.UpsertROData.
''' </summary>
Public Class FrmAddRO
    Dim oIndex As Short
    Dim oRO As Long
    Dim dr As DataRow
    Public Sub New(dr As DataRow)
        InitializeComponent()
        Me.dr = dr
        With dr
            oRO = .Item("RO Number")
            lblActual.Text = oRO
            lblDisplayed.Text = .Item("RO")
            tbxNew.Text = .Item("RO")
        End With
    End Sub
    Private Sub FrmAddRO_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = My.Resources.AppIcon
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If Not String.IsNullOrEmpty(tbxAdd.Text) Then
            ' For example, "1234" plus "56" gives "1234/56".
            tbxNew.Text += "/" & tbxAdd.Text
            tbxAdd.Text = String.Empty
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim rod As ClsRO.ROData
        ' An existing entry is reused so only its alias changes.
        If ClsRO.RODic.ContainsKey(oRO) Then
            rod = ClsRO.RODic(oRO)
            rod.ROAlias = tbxNew.Text
        Else
            rod = New ClsRO.ROData With {.RO = oRO, .ROAlias = tbxNew.Text}
        End If
        dr.Item("RO") = rod.ROAlias

        ClsRO.UpsertROData(rod)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnRevert_Click(sender As Object, e As EventArgs) Handles btnRevert.Click
        tbxAdd.Text = String.Empty
        ' Keeps the last ROLength digits, so 100123 with length 4 gives "0123".
        tbxNew.Text = Strings.Right(CStr(oRO), oClsShop.ROLength)
    End Sub
End Class
