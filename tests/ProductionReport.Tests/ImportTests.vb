''' <summary>
''' The estimating export in Documents, imported as the main window does when it is shown
''' (ProcessNew, CheckNewOrUpdate.CheckAndUpdate), after the start-up of the seeded user; then
''' the RO work done on the imported rows.
''' </summary>
Public Class ImportTests
    Private Shared Function WriteExport() As String
        Dim documents = IO.Path.Combine(Environment.GetEnvironmentVariable("UserProfile"), "Documents")
        Dim script = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "tests", "data", "make_export.py")
        Using p = Process.Start(New ProcessStartInfo("python3", $"""{script}"" ""{documents}""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim path = p.StandardOutput.ReadToEnd.Trim
            p.WaitForExit()
            Return path
        End Using
    End Function

    ''' <summary>
    ''' Starts as the seeded user and shows the main window until it lists the export's ROs; the
    ''' caller closes it.
    ''' </summary>
    Private Shared Function StartAndImport(ui As UiDriver, Optional phaseReports As Dictionary(Of String, Byte) = Nothing) As FrmMain
        NewWorkstation()
        WriteExport()
        SignInAsSeededUser(ui)
        ui.AnswerMessageBox("Upsert to db", DialogResult.Yes)
        ' The new phases go into the reports given (phase alias -> DisplayDic key), as a user
        ' ticks them in frmAddPhases.
        ui.AnswerMessageBox("Phases Manager", If(phaseReports Is Nothing, DialogResult.No, DialogResult.Yes))
        ui.Answer(Of frmAddPhases)(
            Sub(f)
                While f.DialogResult <> DialogResult.OK
                    For Each box In f.TlpCheckboxes.Controls.OfType(Of CheckBox)
                        box.Checked = phaseReports.ContainsKey(f.lblPhase.Text) AndAlso CStr(box.Tag) = CStr(phaseReports(f.lblPhase.Text))
                    Next
                    UiDriver.Click(f.btnNext)
                End While
            End Sub)
        ui.Answer(Of obroRaMsg)(Sub(m) m.DialogResult = DialogResult.OK)
        Assert.Equal(DialogResult.OK, RunStartUp())
        ' The program's own main form: the code reaches it through its default instance.
        Dim main = Global.ProductionReport.My.MyProject.Forms.FrmMain
        main.Show()
        WaitFor(Function() main.grdMain.Rows.Count > 0)
        Return main
    End Function

    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim until = Now.AddSeconds(60)
        While Not condition() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    Private Shared Function GridROs(main As FrmMain) As String()
        Return main.grdMain.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("RO Number").Value)).OrderBy(Function(r) r).ToArray
    End Function

    <Fact>
    Public Sub ExportInDocumentsFillsTheGridAndStartsTheTrial()
        Using ui As New UiDriver, main = StartAndImport(ui)
            Assert.Equal({"10101", "10102", "10103", "10104", "10105"}, GridROs(main))
            Assert.Contains("obroRaMsg", ui.Seen)
        End Using
        Assert.Empty(IO.Directory.GetFiles(IO.Path.Combine(Environment.GetEnvironmentVariable("UserProfile"), "Documents"), "*Crab*_Report.xls"))
        Dim data = Common.Data
        Assert.Equal("1", data.GetSingleValue("SELECT COUNT(*) FROM DataFiles WHERE ShopID = 1").Ret)
        Dim trial = data.GetSingleRow("SELECT StartDate, ExpireDate FROM ShopPrograms WHERE ShopID = 1 AND ProgID = 3").RetRow
        Assert.Equal(Today, CDate(trial("StartDate")).Date)
        Assert.Equal(Today.AddDays(30), CDate(trial("ExpireDate")))
    End Sub

    <Fact>
    Public Sub ReportButtonsShowThePhasesGivenToTheirReports()
        ' The shop's first import: its settings are made anew and its phases are new to them.
        UseSession()
        Common.Data.DoCommand("DELETE FROM ProdSettings WHERE ShopID = 1")
        Using ui As New UiDriver, main = StartAndImport(ui, New Dictionary(Of String, Byte) From {{"PreProduction", 2}, {"Paint", 7}, {"Body", 3}, {"Reassembly", 3}})
            ' Rows take the aliases of the phases added on the first import when they are read again.
            UiDriver.MouseUp(main.btnRefresh)
            UiDriver.Click(main.btnPreProd)
            Assert.Equal({"10104"}, GridROs(main))
            UiDriver.Click(main.btnRefinish)
            Assert.Equal({"10102"}, GridROs(main))
            UiDriver.Click(main.btnAll)
            Assert.Equal(5, GridROs(main).Length)
        End Using
        Assert.Equal(",PreProduction", Common.Data.GetSingleValue("SELECT PhasePreProd FROM ProdSettings WHERE ShopID = 1").Ret)
    End Sub

    <Fact>
    Public Sub FilterMenusShowTheRowsOfTheirItem()
        Using ui As New UiDriver, main = StartAndImport(ui)
            Dim pick = Sub(menu As ToolStripMenuItem, text As String)
                           menu.DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = text).PerformClick()
                       End Sub
            pick(main.tspWriters, "Ann Writer")
            Assert.Equal({"10101", "10102", "10105"}, GridROs(main))
            pick(main.tspTechs, "Bob Body")
            Assert.Equal({"10101", "10103"}, GridROs(main))
            pick(main.tspPainters, "Ray Refinish")
            Assert.Equal({"10103", "10105"}, GridROs(main))
            pick(main.tspPhases, "Detail")
            Assert.Equal({"10105"}, GridROs(main))
            pick(main.tspIns, "Geico")
            Assert.Equal({"10102"}, GridROs(main))
        End Using
    End Sub

    <Fact>
    Public Sub NoteAddedInTheROWindowIsSavedToROData()
        Using ui As New UiDriver, main = StartAndImport(ui)
            Using ro As New FrmRO(10102L, Nothing)
                ro.Show()
                UiDriver.Click(ro.btnAdd)
                Dim note = DirectCast(GetType(FrmRO).GetField("oTbx", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ro), TextBox)
                note.Text &= "call owner about the bumper"
                UiDriver.Click(ro.btnAdd)
            End Using
        End Using
        Assert.EndsWith("Call owner about the bumper", Common.Data.GetSingleValue("SELECT Note FROM ROData WHERE ShopID = 1 AND RO = 10102").Ret)
    End Sub
End Class
