''' <summary>
''' Batch edit of the open submission: runs the edit checks on the transmittal and every LAR,
''' with progress and Cancel, then shows the batch edit status report. The run itself is issue 7;
''' until then the dialog only shows and Cancel closes it.
''' </summary>
Public Class frmBatchEdit

End Class
