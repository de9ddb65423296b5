''' <summary>
''' Builds a form of buttons, one for each web link passed in, laid out in a two-column table that
''' grows by 30 pixels per added row. Each button's caption comes from the last two "/" segments of
''' its link and its Tag keeps the full link. Clicking any button asks for a text number and texts
''' that link.
''' </summary>
Public Class FrmWebLinks

    ''' <summary>
    ''' Needs at least one entry, each with at least two "/"-separated segments; for example
    ''' "x/sublet/paint.htm" gives the caption "Sublet - Paint".
    ''' </summary>
    Sub New(ByVal oList As List(Of String))

        ' This call is required by the designer.
        InitializeComponent()

        ' The last list entry is placed first, in column 0 of the table's current last row, before
        ' the loop handles the rest.
        Dim btn As New Button With {.Dock = DockStyle.Fill, .Tag = oList(oList.Count - 1)}
        With btn
            Dim oPrd As New List(Of String)
            oPrd.AddRange(oList(oList.Count - 1).Split("/"))
            .Text = StrConv(oPrd(oPrd.Count - 2) + " - " + oPrd(oPrd.Count - 1).Replace(".htm", ""), VbStrConv.ProperCase)
            TlpLinks.Controls.Add(btn, 0, TlpLinks.RowCount - 1)
            AddHandler btn.Click, AddressOf ButtonClick
            TlpLinks.RowCount += 1
            TlpLinks.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
            TlpLinks.Height += 30
            Height += 30
        End With
        Dim iSub As Byte = 0
        For iCnt As Int16 = 0 To oList.Count - 2
            Dim oPrd As New List(Of String)
            oPrd.AddRange(oList(iCnt).Split("/"))
            Dim btn1 As New Button With {.Dock = DockStyle.Fill, .Tag = oList(iCnt)}
            With btn1
                .Text = StrConv(oPrd(oPrd.Count - 2) + " - " + oPrd(oPrd.Count - 1).Replace(".htm", ""), VbStrConv.ProperCase)
                ' Only entries whose second-to-last segment is exactly lowercase "sublet" go to
                ' column 1, stacked from row 0; all others append to column 0 and add a row.
                If oPrd(oPrd.Count - 2) = "sublet" Then

                    TlpLinks.Controls.Add(btn1, 1, iSub)
                    AddHandler btn1.Click, AddressOf ButtonClick
                    iSub += 1
                    ' Sublet buttons reuse rows already made for column 0 and only add a row once
                    ' iSub exceeds the current RowCount.
                    If iSub > TlpLinks.RowCount Then
                        TlpLinks.RowCount += 1
                        TlpLinks.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
                        TlpLinks.Height += 30
                        Height += 30
                    End If
                Else
                    TlpLinks.Controls.Add(btn1, 0, TlpLinks.RowCount - 1)
                    AddHandler btn1.Click, AddressOf ButtonClick
                    TlpLinks.RowCount += 1
                    TlpLinks.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
                    TlpLinks.Height += 30
                    Height += 30
                End If
            End With
        Next

    End Sub

    Private Sub FrmWebLinks_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = My.Resources.AppIcon
    End Sub

    ''' <summary>
    ''' sender's Tag holds the full link, which is appended to the message body.
    ''' </summary>
    Private Sub ButtonClick(sender As Object, e As EventArgs)
        Using oDlg As New DlgTextTo
            If oDlg.ShowDialog = DialogResult.OK Then
                Dim oEmail As New ClsEmail With {
                    .SendTextTo = oDlg.mtbTextNo.Text,
                    .Body = "Click the link below to view web page" + vbCrLf + vbCrLf & sender.tag
                }
                ' The confirmation shows only when TextSimple returns True.
                If Email.TextSimple(oEmail) Then
                    MsgBox("Text message sent")
                End If

            End If
        End Using
    End Sub
End Class
