''' <summary>
''' The callback request (dlgCancel) texts support through Twilio, here the web-API stand-in,
''' whose record of requests test.sh names in WEBAPI_RECORD.
''' </summary>
Public Class CallbackTests
    <Fact>
    Public Sub CallbackRequestIsTextedToSupport()
        NewWorkstation()
        Using ui As New UiDriver
            SignInAsSeededUser(ui)
            Assert.Equal(DialogResult.OK, RunStartUp())
            Using dlg As New dlgCancel("Request assistance from support")
                dlg.Show()
                dlg.tbxName.Text = "Pat Tester"
                dlg.MTBPhone.Text = "2175550111"
                UiDriver.Click(dlg.OK_Button)
                Assert.Equal(DialogResult.OK, dlg.DialogResult)
            End Using
        End Using
        Dim sent = IO.File.ReadAllLines(Environment.GetEnvironmentVariable("WEBAPI_RECORD"))
        Assert.Contains(sent, Function(request) request.Contains("api.twilio.com") AndAlso
                                                request.Contains("Need callback assistance from: Pat Tester Phone: (217) 555-0111"))
    End Sub
End Class
