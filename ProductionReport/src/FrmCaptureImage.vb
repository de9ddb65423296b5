' Lets the user choose a video device and capture size, shows its frames live, freezes one frame,
' and stores it as BMP bytes in ROData for the order number given to the constructor. The device
' dialog opens when the form is first shown and again from the start button. Both paths save the
' choice to the user preferences and hook Captured to the device. Frames come in on the capture
' thread and are passed to the UI thread, which owns both the saved bitmap and the preview image.
' Capture, picture click, save, close and form closing each stop the device.
Imports System.Data.SqlClient
Imports System.IO
Imports AForge.Video
Imports AForge.Video.DirectShow

Public Class FrmCaptureImage
    ''' <summary>
    ''' The running device. It is replaced each time the device dialog returns OK, and Captured
    ''' compares against it to drop frames from a stale or stopped device.
    ''' </summary>
    Private CAMERA As VideoCaptureDevice
    ''' <summary>
    ''' Full-quality copy of the latest frame; this is what gets saved, and it is only swapped and
    ''' disposed on the UI thread.
    ''' </summary>
    Private bmp As Bitmap
    ''' <summary>
    ''' Order number used as the RO key both in ROData and in ClsRO.RODic.
    ''' </summary>
    Dim RONo As Integer
    Public Sub New(ByVal oRO As Integer)
        Me.InitializeComponent()
        RONo = oRO
    End Sub

    Private Sub BtnStart_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        Using form = New VideoCaptureDeviceForm()
            form.VideoDeviceMoniker = oClsUserPref.Moniker
            ' Restores the last capture size only when a width has been stored; otherwise the
            ' dialog keeps its own default.
            If oClsUserPref.MonikerWidth IsNot Nothing Then form.CaptureSize = New Size(oClsUserPref.MonikerWidth, oClsUserPref.MonikerHeight) '(width, height)
            If form.ShowDialog() = DialogResult.OK Then
                oClsUserPref.Moniker = form.VideoDeviceMoniker
                oClsUserPref.MonikerWidth = form.CaptureSize.Width
                oClsUserPref.MonikerHeight = form.CaptureSize.Height
                ' A device from an earlier start keeps its handler, but Captured drops its frames
                ' because sender no longer matches CAMERA.
                CAMERA = form.VideoDevice
                AddHandler CAMERA.NewFrame, AddressOf Captured
                CAMERA.Start()
                BtnCapture.Visible = True
                btnSaveImage.Visible = False
                BtnStart.Visible = False

            Else
                ' Cancelling the dialog stops any device still running from an earlier start and
                ' marks the form as cancelled, which closes it when it is shown modally.
                If CAMERA IsNot Nothing Then
                    CAMERA.Stop()
                End If
                Me.DialogResult = DialogResult.Cancel
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Runs on the capture thread for every frame. Two clones are taken so the saved bitmap and the
    ''' displayed image can be disposed independently of each other.
    ''' </summary>
    Private Sub Captured(sender As Object, eventargs As NewFrameEventArgs)
        ' get new frame
        Dim frame As Bitmap = DirectCast(eventargs.Frame.Clone(), Bitmap)
        ' process the frame
        Dim preview As Bitmap = DirectCast(eventargs.Frame.Clone(), Bitmap)
        ' BeginInvoke posts the swap to the UI thread without blocking capture; frames that arrive
        ' after the camera was replaced or stopped are disposed instead of shown.
        Me.BeginInvoke(New MethodInvoker(Sub()
                                             If sender IsNot CAMERA OrElse Not CAMERA.IsRunning Then
                                                 frame.Dispose()
                                                 preview.Dispose()
                                                 Return
                                             End If
                                             ' The old images are disposed only after the new ones
                                             ' are assigned, so the picture box never holds a
                                             ' disposed image.
                                             Dim oldBmp As Bitmap = bmp
                                             Dim oldPreview As Image = PictureBox1.Image
                                             bmp = frame
                                             PictureBox1.Image = preview
                                             If oldBmp IsNot Nothing Then oldBmp.Dispose()
                                             If oldPreview IsNot Nothing Then oldPreview.Dispose()
                                             BtnCapture.Visible = True
                                         End Sub))
    End Sub

    Private Sub BtnCapture_Click(sender As Object, e As EventArgs) Handles BtnCapture.Click
        ' Shows the full-quality bitmap in place of the last preview clone.
        PictureBox1.Image = bmp 'To ensure quality
        If CAMERA IsNot Nothing Then CAMERA.Stop()
        BtnCapture.Visible = False
        btnSaveImage.Visible = True
        BtnStart.Visible = True

    End Sub

    Private Sub FrmCaptureImage_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If CAMERA IsNot Nothing Then CAMERA.Stop()
    End Sub

    Private Sub BtnSaveImage_Click(sender As Object, e As EventArgs) Handles btnSaveImage.Click
        Dim image As Byte()
        Dim SQL As String
        ' Nothing is saved until at least one frame has arrived.
        If bmp Is Nothing Then Return
        Using oMS As New MemoryStream() ' Create a new memory stream.
            bmp.Save(oMS, System.Drawing.Imaging.ImageFormat.Bmp)
            image = oMS.ToArray() ' This line of code makes a byte array from the MemoryStream.
            ' The RODic entry picks UPDATE or INSERT; adding it after a successful save sends later
            ' saves of this order to UPDATE.
            If ClsRO.RODic.ContainsKey(RONo) Then
                SQL = "UPDATE ROData SET Image = @Image WHERE ShopID = @ShopID AND RO = @RO"
            Else
                SQL = "INSERT INTO ROData(ShopID, RO, Image) values (@ShopID,@RO,@Image)"
            End If
            Dim oComm = New SqlCommand(SQL)
            With oComm
                .Parameters.Add("@ShopID", SqlDbType.Int).Value = CInt(oClsShop.ID)
                .Parameters.Add("@RO", SqlDbType.Int).Value = RONo
                ' The whole uncompressed BMP is sent; for example, a 24-bit 640 by 480 frame is
                ' 921,654 bytes.
                .Parameters.Add("@Image", SqlDbType.Binary).Value = image
            End With
            image = Nothing
            If Data.UpsertCommand(oComm) Then
                If Not ClsRO.RODic.ContainsKey(RONo) Then ClsRO.RODic.Add(RONo, New ClsRO.ROData())
            Else
                SendSQLError("Data.UpsertCommand failed at save image", ret, True, True)
            End If
        End Using
        ' The device is stopped and the form closes with OK whether or not the database write
        ' succeeded.
        If CAMERA IsNot Nothing Then CAMERA.Stop()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        If CAMERA IsNot Nothing Then CAMERA.Stop()
        ' Setting DialogResult on a modal form closes it, and the caller sees Cancel.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Runs the same device selection as the start button as soon as the form appears, but leaves
    ''' the start button's visibility unchanged.
    ''' </summary>
    Private Sub FrmCaptureImage_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Using form = New VideoCaptureDeviceForm()
            form.VideoDeviceMoniker = oClsUserPref.Moniker
            If oClsUserPref.MonikerWidth IsNot Nothing Then form.CaptureSize = New Size(oClsUserPref.MonikerWidth, oClsUserPref.MonikerHeight) '(width, height)
            If form.ShowDialog() = DialogResult.OK Then
                oClsUserPref.Moniker = form.VideoDeviceMoniker
                oClsUserPref.MonikerWidth = form.CaptureSize.Width
                oClsUserPref.MonikerHeight = form.CaptureSize.Height
                CAMERA = form.VideoDevice
                AddHandler CAMERA.NewFrame, AddressOf Captured
                CAMERA.Start()
                BtnCapture.Visible = True
                btnSaveImage.Visible = False
            Else
                If CAMERA IsNot Nothing Then
                    CAMERA.Stop()
                End If
                Me.DialogResult = DialogResult.Cancel
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Clicking the preview freezes the frame exactly as the capture button does.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        PictureBox1.Image = bmp 'To ensure quality
        If CAMERA IsNot Nothing Then CAMERA.Stop()
        BtnCapture.Visible = False
        btnSaveImage.Visible = True
        BtnStart.Visible = True

    End Sub

    Private Sub FrmCaptureImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
    End Sub
End Class
