Namespace Cylaza.Sysatro.CAS.Domain

    ''' <summary>Radiology parameters of one head office (MH_CODE) and outlet (RadioOutlet).</summary>
    Public Class RadiologyParameterDTO
        Public Property MH_CODE As String
        Public Property RadioOutlet As String
        ''' <summary>
        ''' Stored as one-character text and read back with CChar.
        ''' </summary>
        Public Property orderAcceptenceRequResultEntry As Char
        Public Property ResultDelimarkingOnResultPrint As Char
        Public Property ResultVeriRequired As Char
        Public Property ShowChargesEntryInAppointment As String
        ''' <summary>
        ''' The page refuses values that are not above zero.
        ''' </summary>
        Public Property QueryBackDays As Integer
        Public Property ShowProcedure As String
        Public Property ShowDrWise As String
        Public Property CallPatient As String
        Public Property CallMode As String
        ''' <summary>
        ''' A CN_CODE from BillingCounter, or empty when the placeholder is chosen.
        ''' </summary>
        Public Property DefaultBillingCounter As String
        ''' <summary>
        ''' 0 stands for an empty field, and the page then shows no value.
        ''' </summary>
        Public Property AutosaveResultInterval As Integer
    End Class

End Namespace
