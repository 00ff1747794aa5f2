Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports Xunit

''' <summary>setPatientCallingCombobox in Debian's headless Chromium: on load, on change and after a save.</summary>
Public Class PatientCallingBrowserTests

    <Fact>
    Public Sub ModeOfCallFollowsPatientCallingAndTheChosenModeIsSaved()
        ' Seeds CallPatient N and CallMode NON, so the page opens with Mode Of Call disabled; the
        ' last two values are an empty default counter and an interval of 0.
        Sql("INSERT OR REPLACE INTO RadiologyParameter VALUES ('HO-BROWSER', 'O1', 'N', 'Y', 'N', 'Y', 5, 'Y', 'N', 'N', 'NON', '', 0)")
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        ' The headless flags let Chromium run without a display or sandbox, and the rest keep it
        ' from background network traffic during the test.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking", "--disable-component-update", "--disable-sync")
        Using driver As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
            Dim wait As New WebDriverWait(driver, TimeSpan.FromSeconds(60))
            driver.Navigate().GoToUrl(Url & "/SignIn.axd?HoCode=HO-BROWSER&OutletCode=O1")
            Assert.False(driver.FindElement(By.Id("cmbModeOFCall")).Enabled)

            ' Choosing Y enables cmbModeOFCall on the client, which is checked straight after the
            ' click.
            driver.FindElement(By.CssSelector("#cmbPatientCalling option[value='Y']")).Click()
            Assert.True(driver.FindElement(By.Id("cmbModeOFCall")).Enabled)
            driver.FindElement(By.CssSelector("#cmbModeOFCall option[value='TKD']")).Click()
            driver.FindElement(By.Id("btSave")).Click()

            ' Until retries while SwitchTo().Alert() throws NoAlertPresentException, so the wait
            ' lasts until the async save shows its message or 60 seconds pass.
            wait.IgnoreExceptionTypes(GetType(NoAlertPresentException))
            Dim shown As IAlert = wait.Until(Function(d) d.SwitchTo().Alert())
            Assert.Equal("Info: Parameter Updated Successfully ", shown.Text)
            shown.Accept()
            ' The panel comes back disabled from the server; the script after the save enables it again.
            wait.Until(Function(d) d.FindElement(By.Id("cmbModeOFCall")).Enabled)
            ' The seeded row with CallPatient changed from N to Y and CallMode from NON to TKD;
            ' every other column keeps its seeded value.
            Assert.Equal("N|Y|N|Y|5|Y|N|Y|TKD||0", Stored("HO-BROWSER", "O1"))

            driver.FindElement(By.CssSelector("#cmbPatientCalling option[value='N']")).Click()
            ' Switching back to N disables Mode Of Call again on the client.
            Assert.False(driver.FindElement(By.Id("cmbModeOFCall")).Enabled)
        End Using
    End Sub

End Class
