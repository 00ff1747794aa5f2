Imports System.IO
Imports System.Net
Imports Xunit

''' <summary>The page's jobs over HTTP, as the browser sends them.</summary>
Public Class RadiologyParameterSettingTests

    <Fact>
    Public Sub OpenShowsTheHeadOfficeCountersAndTheSavedParameters()
        ' Counters are inserted out of order and one belongs to another head office, so the check
        ' below covers both the CNC_DESC sort and the MH_CODE filter.
        Sql("INSERT OR REPLACE INTO BillingCounter VALUES ('OPEN-B', 'Second desk', 'HO-OPEN'), ('OPEN-A', 'First desk', 'HO-OPEN'), ('OTHER', 'Other desk', 'HO-OTHER')")
        ' The row has OPEN-B as its default counter, CallMode TKD with CallPatient N, and an
        ' interval of 0.
        Sql("INSERT OR REPLACE INTO RadiologyParameter VALUES ('HO-OPEN', 'O1', 'N', 'Y', 'N', 'Y', 5, 'Y', 'N', 'N', 'TKD', 'OPEN-B', 0)")

        Dim page As String = OpenPage(Client("HO-OPEN"))

        ' Placeholder 0 comes first, then First desk before Second desk although OPEN-B was
        ' inserted first; OTHER is absent and the saved OPEN-B is selected.
        Assert.Matches("<option value=""0"">--Select--</option>\s*<option value=""OPEN-A"">First desk</option>\s*<option selected=""selected"" value=""OPEN-B"">Second desk</option>\s*</select>", Control(page, "DRPbillingCounter"))
        Assert.Contains("selected=""selected"" value=""N""", Control(page, "cmbverirequired"))
        Assert.Contains("value=""5""", Control(page, "txtbackQuery"))
        ' Patient Calling is No: Mode Of Call stays disabled at its markup default, not the saved TKD.
        Assert.Contains("disabled=""disabled""", Control(page, "cmbModeOFCall"))
        Assert.Contains("selected=""selected"" value=""NON""", Control(page, "cmbModeOFCall"))
        ' An interval of 0 is not shown.
        Assert.DoesNotContain("value=", Control(page, "txtAutosaveInterval"))
        ' The page emits the script call so the client sets Mode Of Call on load.
        Assert.Contains("setPatientCallingCombobox();", page)

        ' A saved counter that is no longer in the list leaves the placeholder selected and the fields after it loaded.
        Sql("INSERT OR REPLACE INTO RadiologyParameter VALUES ('HO-OPEN', 'O2', 'N', 'Y', 'N', 'Y', 5, 'Y', 'Y', 'N', 'NON', 'GONE', 45)")
        ' Outlet O2 of the same head office is a separate row, with GONE as its counter and 45 as
        ' its interval.
        page = OpenPage(Client("HO-OPEN", "O2"))
        Assert.Contains("selected=""selected"" value=""0""", Control(page, "DRPbillingCounter"))
        Assert.Contains("value=""45""", Control(page, "txtAutosaveInterval"))
    End Sub

    <Fact>
    Public Sub SaveStoresEveryFieldAndTheNextOpenShowsThem()
        Sql("INSERT OR REPLACE INTO BillingCounter VALUES ('SAVE-A', 'Desk', 'HO-SAVE')")
        Dim http = Client("HO-SAVE", "O2")

        ' Fields not listed keep Save's defaults, so the stored row mixes both sources.
        Dim result As String = Save(http, New Dictionary(Of String, String) From {
            {"txtbackQuery", "12"}, {"DRPbillingCounter", "SAVE-A"}, {"cmbPatientCalling", "Y"}, {"cmbModeOFCall", "TVD"}, {"txtAutosaveInterval", "30"}, {"cmbCharges", "Y"}})

        ' The async reply carries the info message followed by the script that reapplies the Mode
        ' Of Call state.
        Assert.Contains("ShowError('Info','Parameter Updated Successfully ');setPatientCallingCombobox();", result)
        ' In Stored's order: Y, Y, Y from the defaults, Charges Y, 12, ShowProc N, doctor-wise N,
        ' CallPatient Y, TVD, SAVE-A, 30.
        Assert.Equal("Y|Y|Y|Y|12|N|N|Y|TVD|SAVE-A|30", Stored("HO-SAVE", "O2"))
        Dim page As String = OpenPage(http)
        Assert.DoesNotContain("disabled", Control(page, "cmbModeOFCall"))
        Assert.Contains("selected=""selected"" value=""TVD""", Control(page, "cmbModeOFCall"))
        Assert.Contains("selected=""selected"" value=""SAVE-A""", Control(page, "DRPbillingCounter"))
        Assert.Contains("value=""30""", Control(page, "txtAutosaveInterval"))

        ' The placeholder counter is stored as empty and an empty interval as 0, over the row saved before.
        Save(http, New Dictionary(Of String, String) From {{"txtbackQuery", "3"}, {"DRPbillingCounter", "0"}, {"txtAutosaveInterval", ""}})
        ' Charges and CallPatient fall back to N, while CallMode stays TVD although cmbModeOFCall
        ' is not posted; counter 0 becomes empty and the blank interval becomes 0.
        Assert.Equal("Y|Y|Y|N|3|N|N|N|TVD||0", Stored("HO-SAVE", "O2"))
    End Sub

    <Fact>
    Public Sub BackDateQueryNotAboveZeroIsRefusedAndNothingIsStored()
        Dim http = Client("HO-RULE")
        ' Zero and text that is not a number are both refused as not above zero.
        For Each backQuery In {"0", "abc"}
            Assert.Contains("ShowError('Warning','Radioloy back query days should be a positive value ');", Save(http, New Dictionary(Of String, String) From {{"txtbackQuery", backQuery}}))
        Next
        ' Stored returns Nothing when no row exists, so neither refused save wrote one.
        Assert.Null(Stored("HO-RULE", "O1"))
    End Sub

    <Fact>
    Public Sub WithoutSessionOpenAndSaveSendTheBrowserToTheSignIn()
        ' With no sign-in the session holds no HoCode, so CheckSession redirects with the page's
        ' own path as ReturnUrl.
        Dim http = Client(Nothing)
        Using response = http.GetAsync(PagePath).Result
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            Assert.Equal("/SignIn.axd?ReturnUrl=%2fRadiology%2fRadiologyParameterSetting.aspx", response.Headers.Location.OriginalString)
        End Using

        ' A signed-in client opens the page only to obtain valid __VIEWSTATE and
        ' __EVENTVALIDATION; the post itself goes out without a session.
        Dim result As String = Save(http, New Dictionary(Of String, String) From {{"txtbackQuery", "4"}}, openedBy:=Client("HO-SESSION"))
        ' For an async postback the redirect arrives as a pageRedirect entry in the delta response
        ' instead of a 302.
        Assert.Contains("|pageRedirect||/SignIn.axd?ReturnUrl=%2fRadiology%2fRadiologyParameterSetting.aspx|", result)
        ' No row with 4 back days means the save did not run.
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM RadiologyParameter WHERE QueryBackDays = 4"))
    End Sub

    <Fact>
    Public Sub FailedLoadIsLoggedAndShowsTheError()
        ' CallMode is NULL, so CStr throws InvalidCastException when the page loads the
        ' parameters.
        Sql("INSERT OR REPLACE INTO RadiologyParameter VALUES ('HO-FAIL', 'O1', 'N', 'Y', 'N', 'Y', 5, 'Y', 'N', 'N', NULL, '', 0)")

        Dim page As String = OpenPage(Client("HO-FAIL"))

        Assert.Contains("ShowError('Error','Something Wrong Happens');", page)
        ' The line written by AddToLogFile holds the message with the method name and page path,
        ' then the exception's type name after the separator.
        Assert.Matches("Method : FormParameter , Exception: .+ Exception Path : /Radiology/RadiologyParameterSetting.aspx \| System.InvalidCastException", File.ReadAllText(Path.Combine(Dir, "App_Data", "Error.log")))
    End Sub

End Class
