''' <summary>
''' Lets the user inspect shared objects in PropertyGrid1. Each button handler puts one object into
''' the grid, or shows a message box when there is nothing to show. Most buttons test a variable
''' declared outside this form for Nothing. The RO button instead looks up, in ClsRO.RODic, the
''' number given to the constructor.
''' </summary>
Public Class FrmProp

    ''' <summary>
    ''' Set only by the constructor that takes a number; it stays Nothing when the form is built
    ''' with the parameterless constructor.
    ''' </summary>
    Private oROno As Long?

    Public Sub New(oRO As long?)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        oROno = oRO

    End Sub

    Public Sub New ()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub FrmProp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub BtnUserProp_Click(sender As Object, e As EventArgs) Handles BtnUserProp.Click
        If oClsUser Is Nothing Then
            MsgBox("Does not exist",, )
        Else
            PropertyGrid1.SelectedObject = oClsUser
        End If
    End Sub

    Private Sub BtnUserPrefProp_Click(sender As Object, e As EventArgs) Handles BtnUserPrefProp.Click
        If oClsUserPref Is Nothing Then
            MsgBox("Does not exist",, )
        Else
            PropertyGrid1.SelectedObject = oClsUserPref
        End If
    End Sub

    Private Sub BtnShopProd_Click(sender As Object, e As EventArgs) Handles BtnShopProp.Click
        If oClsShop Is Nothing Then
            MsgBox("Does not exist",, )
        Else
            PropertyGrid1.SelectedObject = oClsShop
        End If

    End Sub

    Private Sub BtnShopProgramProp_Click(sender As Object, e As EventArgs) Handles BtnShopProgramProp.Click
        If oClsShopProg Is Nothing Then
            MsgBox("Does not exist",, )
        Else
            PropertyGrid1.SelectedObject = oClsShopProg
        End If
    End Sub

    Private Sub BtnROProp_Click(sender As Object, e As EventArgs) Handles BtnROProp.Click
        Try
            ' IsNumeric returns False for a Nullable with no value, so a form built without a
            ' number reports "No row selected".
            If IsNumeric(oROno) Then
                If ClsRO.RODic.ContainsKey(oROno) Then
                    PropertyGrid1.SelectedObject = ClsRO.RODic(oROno)
                Else
                    MsgBox("No RO found in dictionary",, )
                End If
            Else
                MsgBox("No row selected",, )
            End If
        Catch ex As Exception
            MsgBox(ex.Message,, )
        End Try
    End Sub

    Private Sub BtnProdProp_Click(sender As Object, e As EventArgs) Handles BtnProdProp.Click
        If oClsProd Is Nothing Then
            MsgBox("Does not exist",, )
        Else
            PropertyGrid1.SelectedObject = oClsProd
        End If
    End Sub
End Class
