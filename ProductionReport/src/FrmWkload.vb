''' <summary>
''' Lets the user pick whether the workload view shows a graph, tables or both, and whether to hide
''' it, storing the choices in the shared oClsUserPref object. Load copies the stored flags onto the
''' radio buttons and checkbox. Each radio's MouseUp handler writes both show flags when its button
''' is checked, and OK replays all three handlers before saving the hide flag and closing.
''' </summary>
Public Class FrmWkload

    Private Sub FrmWkload_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = My.Resources.AppIcon
        ' If neither show flag is set, no radio button is checked.
        If oClsUserPref.WkldShowGraph And oClsUserPref.WkldShowTables Then
            rbnBoth.Checked = True
        Else
            If oClsUserPref.WkldShowGraph Then
                rbnGraph.Checked = True
            Else
                If oClsUserPref.WkldShowTables Then
                    rbnTables.Checked = True
                End If

            End If
        End If
        chkNoShow.Checked = oClsUserPref.WkldHide

    End Sub

    Private Sub FrmWkload_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Caps the form's size at the primary screen's working area once it is visible.
        MaximumSize = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)

    End Sub

    Private Sub RbnGraph_MouseUp(sender As Object, e As MouseEventArgs) Handles rbnGraph.MouseUp
        If rbnGraph.Checked Then
            oClsUserPref.WkldShowGraph = True
            oClsUserPref.WkldShowTables = False
        End If
    End Sub

    Private Sub RbnTables_MouseUp(sender As Object, e As MouseEventArgs) Handles rbnTables.MouseUp
        If rbnTables.Checked Then
            oClsUserPref.WkldShowGraph = False
            oClsUserPref.WkldShowTables = True
        End If
    End Sub

    Private Sub RbnBoth_MouseUp(sender As Object, e As MouseEventArgs) Handles rbnBoth.MouseUp
        If rbnBoth.Checked Then
            oClsUserPref.WkldShowGraph = True
            oClsUserPref.WkldShowTables = True
        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        oClsUserPref.WkldHide = chkNoShow.Checked
        ' Replaying every handler saves the checked choice even if it was made without a mouse
        ' click; only the checked button's handler changes anything.
        RbnGraph_MouseUp(rbnGraph, Nothing)
        RbnTables_MouseUp(rbnTables, Nothing)
        RbnBoth_MouseUp(rbnBoth, Nothing)
        Close()
    End Sub

End Class
