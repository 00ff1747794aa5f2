Imports System.Configuration
Imports System.Data
Imports Mono.Data.Sqlite

Namespace Cylaza.Sysatro.CAS.Core

    ''' <summary>Billing counters, as the billing module keeps them.</summary>
    Public Class BillingBLL

        ''' <summary>The billing counters of the head office, with the columns CN_CODE and CNC_DESC.</summary>
        Public Function GetCounter(ByVal hoCode As String) As DataTable
            Dim dtCounter As New DataTable
            Using con As New SqliteConnection(ConfigurationManager.ConnectionStrings("RadiologyParameter").ConnectionString)
                con.Open()
                Using cmd As New SqliteCommand("SELECT CN_CODE, CNC_DESC FROM BillingCounter WHERE MH_CODE = @MH_CODE ORDER BY CNC_DESC", con)
                    cmd.Parameters.AddWithValue("@MH_CODE", hoCode)
                    Using dr As SqliteDataReader = cmd.ExecuteReader()
                        dtCounter.Load(dr)
                    End Using
                End Using
            End Using
            Return dtCounter
        End Function

    End Class

End Namespace
