Namespace Global.COMMON

    ''' <summary>
    ''' The transmittal sheet of a submission: the institution, its contact and its parent.
    ''' </summary>
    Partial Public Class classTransmittal

        ''' <summary>The regulatory agencies by their code.</summary>
        Public Enum AgencyCD
            OCC = 1
            FRS = 2
            FDIC = 3
            OTS = 4
            NCUA = 5
            HUD = 7
            CFPB = 9
        End Enum

        Public RID As String = ""
        Public agencyCode As String = ""
        Public year As String = ""
        Public taxID As String = ""
        Public institutionName As String = ""
        Public streetAddress As String = ""
        Public city As String = ""
        Public state As String = ""
        Public zipCode As String = ""
        Public parentName As String = ""
        Public parentAddress As String = ""
        Public parentCity As String = ""
        Public parentState As String = ""
        Public parentZip As String = ""
        Public contactName As String = ""
        Public contactPhone As String = ""
        Public contactFax As String = ""
        Public contactEmail As String = ""
        Public numLARs As Integer

        ' Edit codes found by the edit checks, each a list separated by spaces.
        Public syntaxEdits As String = ""
        Public validityEdits As String = ""
        Public qualityEdits As String = ""
        Public localEdits As String = ""
        Public status As String = ""

    End Class
End Namespace
