''' <summary>
''' Steps through a queue of phase names one at a time and lets the user tick which of thirteen
''' checkboxes should receive each phase. Every Next click appends the shown phase to the
''' comma-separated phase list of each ticked item and writes that list to the ProdSettings row. It
''' then removes the phase from the shared list and closes with OK once the list is empty.
''' </summary>
Public Class frmAddPhases

    Private Sub FrmAddPhases_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If (oPhases.Count > 0) Then
            lblPhase.Text = oPhases.Item(0)
        End If

        ' The list order maps index 0–12 to CheckBox0–CheckBox12, and BtnNext_Click loops over a
        ' fixed 0 To 12, so this list must hold exactly thirteen entries.
        CheckBoxlist.AddRange({CheckBox0, CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10, CheckBox11, CheckBox12})
    End Sub

    Private oPhases As List(Of String)
    Private CheckBoxlist As New List(Of CheckBox) 'List that holds the checkbox  list

    Public Sub New(oPhaseList As List(Of String))
        InitializeComponent()
        Me.Icon = My.Resources.AppIcon 'Set Icon For Form
        ' This keeps a reference to the caller's list, so the RemoveAt in BtnNext_Click also
        ' empties the caller's list.
        oPhases = oPhaseList
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        For i As Byte = 0 To 12
            If CheckBoxlist(i).Checked = True Then
                ' Each checkbox's Tag holds its key into DisplayDic, converted here to a Byte.
                Dim oDisplayData As ClsProdSettings.DisplayData = oClsProd.DisplayDic.Item(CByte(CheckBoxlist(i).Tag))

                'Add current phase to the report's phase list
                Dim oNewPhases As New List(Of String)
                ' With no existing list, the result is just the new phase; with "A,B" and phase
                ' "C", the result is "A,B,C".
                If Not oDisplayData.PhaseList Is Nothing Then
                    oNewPhases.AddRange(oDisplayData.PhaseList.Split(","c))
                End If
                oNewPhases.Add(lblPhase.Text)
                Dim sNewPhases As String = String.Join(",", oNewPhases.ToArray)

                ' The column name is "Phase" followed by the item's DBName.
                ret = Data.DoCommand($"UPDATE ProdSettings SET Phase{oDisplayData.DBName} = {WQ(sNewPhases)} WHERE ID = {oClsProd.ID}")
                oDisplayData.PhaseList = sNewPhases
                oDisplayData = Nothing
            End If
        Next

        oPhases.RemoveAt(0)
        If (oPhases.Count = 0) Then
            Me.DialogResult = DialogResult.OK
        Else
            lblPhase.Text = oPhases.Item(0)
            ' Ticks are cleared so the next phase starts with no items selected.
            For i As SByte = 0 To CSByte(CheckBoxlist.Count - 1)
                CheckBoxlist(i).Checked = False
            Next
        End If
    End Sub
End Class
