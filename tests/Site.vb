Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The site that tests/run.sh serves (SITE_URL), with its own database and log under SITE_DIR.</summary>
Public Module Site
    Public ReadOnly Url As String = Environment.GetEnvironmentVariable("SITE_URL")
    Public ReadOnly Dir As String = Environment.GetEnvironmentVariable("SITE_DIR")
    Public Const PagePath As String = "/Radiology/RadiologyParameterSetting.aspx"

    ''' <summary>Runs the SQL on the site's database with the values as @p0, @p1, ... and returns the first cell.</summary>
    Public Function Sql(ByVal query As String, ByVal ParamArray values() As Object) As Object
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Dir, "App_Data", "RadiologyParameter.db"))
            con.Open()
            Using cmd As New SqliteCommand(query, con)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>A client that follows no redirect, signed in through the sign-in stand-in unless hoCode is Nothing.</summary>
    Public Function Client(ByVal hoCode As String, Optional ByVal outletCode As String = "O1") As HttpClient
        Dim http As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False}) With {.BaseAddress = New Uri(Url)}
        If hoCode IsNot Nothing Then http.GetAsync("/SignIn.axd?HoCode=" & hoCode & "&OutletCode=" & outletCode).Result.Dispose()
        Return http
    End Function

    Public Function OpenPage(ByVal http As HttpClient) As String
        Return http.GetStringAsync(PagePath).Result
    End Function

    ''' <summary>The async postback of btSave that the browser sends from a page freshly opened (by openedBy when given), with these fields changed.</summary>
    Public Function Save(ByVal http As HttpClient, ByVal fields As Dictionary(Of String, String), Optional ByVal openedBy As HttpClient = Nothing) As String
        Dim page As String = OpenPage(If(openedBy, http))
        Dim form As New Dictionary(Of String, String) From {
            {"scripmanager1", "UpdatePanel1|btSave"}, {"__EVENTTARGET", ""}, {"__EVENTARGUMENT", ""}, {"__ASYNCPOST", "true"},
            {"__VIEWSTATE", Regex.Match(page, "id=""__VIEWSTATE"" value=""([^""]*)").Groups(1).Value},
            {"__EVENTVALIDATION", Regex.Match(page, "id=""__EVENTVALIDATION"" value=""([^""]*)").Groups(1).Value},
            {"cmbverirequired", "Y"}, {"cmbResultDeliveryOnPrinting", "Y"}, {"txtbackQuery", "1"}, {"DRPbillingCounter", "0"},
            {"cmbPatientCalling", "N"}, {"cmbOrderAcceptenceReqResultEntry", "Y"}, {"cmbCharges", "N"}, {"cmbShowProc", "N"},
            {"cmbLoginDoctorWise", "N"}, {"txtAutosaveInterval", ""}, {"hidBilCounterpresent", ""}, {"HidBilCounter", ""}, {"btSave", "Save[Alt+S]"}}
        For Each field In fields
            form(field.Key) = field.Value
        Next
        Using request As New HttpRequestMessage(HttpMethod.Post, PagePath) With {.Content = New FormUrlEncodedContent(form)}
            request.Headers.Add("X-MicrosoftAjax", "Delta=true")
            Return http.SendAsync(request).Result.Content.ReadAsStringAsync().Result
        End Using
    End Function

    ''' <summary>The stored parameters of the head office and outlet, joined by |; Nothing when none are stored.</summary>
    Public Function Stored(ByVal hoCode As String, ByVal outletCode As String) As String
        Return CStr(Sql("SELECT OrderAcceptenceRequResultEntry || '|' || ResultDelimarkingOnResultPrint || '|' || ResultVeriRequired || '|' || ShowChargesEntryInAppointment || '|' || QueryBackDays || '|' || ShowProcedure || '|' || ShowDrWise || '|' || CallPatient || '|' || CallMode || '|' || DefaultBillingCounter || '|' || AutosaveResultInterval FROM RadiologyParameter WHERE MH_CODE = @p0 AND RadioOutlet = @p1", hoCode, outletCode))
    End Function

    ''' <summary>The markup of the page's select or input with that id.</summary>
    Public Function Control(ByVal page As String, ByVal id As String) As String
        Return Regex.Match(page, "<(select|input) name=""" & id & """[\s\S]*?(</select>|/>)").Value
    End Function
End Module
