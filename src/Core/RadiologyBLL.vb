Imports System.Configuration
Imports Mono.Data.Sqlite
Imports Cylaza.Sysatro.CAS.Domain

Namespace Cylaza.Sysatro.CAS.Core

    ''' <summary>Reads and stores the radiology parameters of a head office and outlet.</summary>
    Public Class RadiologyBLL

        ''' <summary>The parameters saved for the head office and outlet; a DTO with nothing set when none are saved.</summary>
        Public Function GetRadiologyParaMeterSettings(ByVal hoCode As String, ByVal outletCode As String) As RadiologyParameterDTO
            ' Returned unchanged when no row matches, so callers get Nothing strings, Nul chars
            ' and zero numbers rather than an error. The lookup is on the pair of head office and
            ' outlet, so one head office can hold a separate row for each outlet.
            Dim parameterDTO As New RadiologyParameterDTO
            Using con As New SqliteConnection(ConfigurationManager.ConnectionStrings("RadiologyParameter").ConnectionString)
                con.Open()
                ' SELECT * is read by column name below, so the order of the table's columns does
                ' not matter, and only the first matching row is read.
                Using cmd As New SqliteCommand("SELECT * FROM RadiologyParameter WHERE MH_CODE = @MH_CODE AND RadioOutlet = @RadioOutlet", con)
                    cmd.Parameters.AddWithValue("@MH_CODE", hoCode)
                    cmd.Parameters.AddWithValue("@RadioOutlet", outletCode)
                    Using dr As SqliteDataReader = cmd.ExecuteReader()
                        If dr.Read() Then
                            With parameterDTO
                                ' Each conversion throws InvalidCastException on a NULL column, so
                                ' one NULL stops the whole load; the failed-load test stores
                                ' CallMode as NULL to reach the page's error path.
                                .MH_CODE = CStr(dr("MH_CODE"))
                                .RadioOutlet = CStr(dr("RadioOutlet"))
                                ' CChar keeps only the first character of the stored text, and
                                ' SaveRadiologyParameter writes these three flags back as
                                ' one-character strings with CStr.
                                .orderAcceptenceRequResultEntry = CChar(dr("OrderAcceptenceRequResultEntry"))
                                .ResultDelimarkingOnResultPrint = CChar(dr("ResultDelimarkingOnResultPrint"))
                                .ResultVeriRequired = CChar(dr("ResultVeriRequired"))
                                .ShowChargesEntryInAppointment = CStr(dr("ShowChargesEntryInAppointment"))
                                ' QueryBackDays and AutosaveResultInterval come back as numbers;
                                ' an interval of 0 is what an empty field is saved as.
                                .QueryBackDays = CInt(dr("QueryBackDays"))
                                .ShowProcedure = CStr(dr("ShowProcedure"))
                                .ShowDrWise = CStr(dr("ShowDrWise"))
                                .CallPatient = CStr(dr("CallPatient"))
                                .CallMode = CStr(dr("CallMode"))
                                .DefaultBillingCounter = CStr(dr("DefaultBillingCounter"))
                                .AutosaveResultInterval = CInt(dr("AutosaveResultInterval"))
                            End With
                        End If
                    End Using
                End Using
            End Using
            Return parameterDTO
        End Function

        ''' <summary>Stores every field for dto.MH_CODE and dto.RadioOutlet: adds the row the first time, replaces it afterwards.</summary>
        Public Function SaveRadiologyParameter(ByVal dto As RadiologyParameterDTO) As Boolean
            Using con As New SqliteConnection(ConfigurationManager.ConnectionStrings("RadiologyParameter").ConnectionString)
                con.Open()
                ' INSERT OR REPLACE lets one statement serve the first save and every later one:
                ' when a row conflicts, SQLite deletes it and inserts this one, so all thirteen
                ' columns are rewritten from the DTO each time and none keeps its earlier value.
                Using cmd As New SqliteCommand("INSERT OR REPLACE INTO RadiologyParameter (MH_CODE, RadioOutlet, OrderAcceptenceRequResultEntry, ResultDelimarkingOnResultPrint, ResultVeriRequired, ShowChargesEntryInAppointment, QueryBackDays, ShowProcedure, ShowDrWise, CallPatient, CallMode, DefaultBillingCounter, AutosaveResultInterval) " &
                                               "VALUES (@MH_CODE, @RadioOutlet, @OrderAcceptenceRequResultEntry, @ResultDelimarkingOnResultPrint, @ResultVeriRequired, @ShowChargesEntryInAppointment, @QueryBackDays, @ShowProcedure, @ShowDrWise, @CallPatient, @CallMode, @DefaultBillingCounter, @AutosaveResultInterval)", con)
                    With cmd.Parameters
                        .AddWithValue("@MH_CODE", dto.MH_CODE)
                        .AddWithValue("@RadioOutlet", dto.RadioOutlet)
                        ' The Char flags go in as one-character strings, which matches the CChar
                        ' read in GetRadiologyParaMeterSettings, so 'Y' is stored as the text Y.
                        .AddWithValue("@OrderAcceptenceRequResultEntry", CStr(dto.orderAcceptenceRequResultEntry))
                        .AddWithValue("@ResultDelimarkingOnResultPrint", CStr(dto.ResultDelimarkingOnResultPrint))
                        .AddWithValue("@ResultVeriRequired", CStr(dto.ResultVeriRequired))
                        .AddWithValue("@ShowChargesEntryInAppointment", dto.ShowChargesEntryInAppointment)
                        ' No range check happens here; the tests show nothing stored when the page
                        ' is given 0 or abc, so the refusal comes before this call.
                        .AddWithValue("@QueryBackDays", dto.QueryBackDays)
                        .AddWithValue("@ShowProcedure", dto.ShowProcedure)
                        .AddWithValue("@ShowDrWise", dto.ShowDrWise)
                        .AddWithValue("@CallPatient", dto.CallPatient)
                        .AddWithValue("@CallMode", dto.CallMode)
                        ' An empty string stands for no default counter; the tests save the
                        ' placeholder counter 0 and find an empty DefaultBillingCounter.
                        .AddWithValue("@DefaultBillingCounter", dto.DefaultBillingCounter)
                        .AddWithValue("@AutosaveResultInterval", dto.AutosaveResultInterval)
                    End With
                    ' True when SQLite reports at least one changed row; a failing statement
                    ' throws instead of returning False.
                    Return cmd.ExecuteNonQuery() > 0
                End Using
            End Using
        End Function

    End Class

End Namespace
