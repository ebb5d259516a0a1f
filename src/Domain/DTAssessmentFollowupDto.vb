Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>One entry of the Diet Follow Up Form. The five numbers stay the texts of the form's fields.</summary>
    Public Class DTAssessmentFollowupDto
        Public Property PTNo As String
        Public Property IPNO As String
        Public Property VSCSLNO As String
        Public Property DoCode As String
        Public Property DFDEDDATE As Date
        Public Property DFNPROTREQ As String
        Public Property DFNTEE As String
        Public Property DFNHEIGHT As String
        Public Property DFNWEIGHT As String
        Public Property DFNBMI As String
        Public Property DFDDATETIME As Date
        Public Property DFCDIETPRESC As String
        Public Property DFCDIETINTAKE As String
        Public Property DfcSLNO As String
    End Class
End Namespace
