Namespace Global.COMMON

    ' The transmittal sheet as a report (rptTransmittal).
    Partial Public Class classSubmission

        ''' <summary>Prints, or previews when preview is True, the transmittal sheet.</summary>
        Public Shared Sub printTransmittal(ByVal ts As classTransmittal, ByVal preview As Boolean)
            Dim rpt As New Global.HMDA.rptTransmittal
            rpt.Document.Name = "HMDA Transmittal Sheet"
            rpt.lblYear.Text = ts.year
            rpt.lblRID.Text = ts.RID
            rpt.lblAgcyCd.Text = ts.agencyCode
            rpt.lblTID.Text = ts.taxID
            ' numLARs is the count set when the sheet was last read through the Transmittal
            ' property, not recounted here.
            rpt.lblLarCount.Text = ts.numLARs.ToString
            rpt.lblInstname.Text = ts.institutionName
            rpt.lblInstAddy.Text = ts.streetAddress
            ' City, state and zip share one label, as city, a comma, the state, two spaces and the
            ' zip.
            rpt.lblInstCyStZp.Text = ts.city & ", " & ts.state & "  " & ts.zipCode
            rpt.lblParentName.Text = ts.parentName
            rpt.lblParentAddy.Text = ts.parentAddress
            rpt.lblParentCyStZp.Text = ts.parentCity & ", " & ts.parentState & "  " & ts.parentZip
            rpt.lblContactName.Text = ts.contactName
            rpt.lblContactPhone.Text = ts.contactPhone
            rpt.lblContactFax.Text = ts.contactFax
            rpt.lblContactEmail.Text = ts.contactEmail

            ' The preview opens the viewer modally, so this method returns only after the viewer
            ' is closed.
            If preview Then
                Dim viewer As New frmReportViewer
                viewer.Text = rpt.Document.Name
                viewer.rpt = rpt
                viewer.ShowDialog()
            Else
                rpt.Document.Printer.PrinterName = ""
                ' Run lays out the report's pages before the document is handed to the print
                ' extension.
                rpt.Run()
                GrapeCity.ActiveReports.PrintExtension.Print(rpt.Document, True, True)
            End If
        End Sub

    End Class
End Namespace
