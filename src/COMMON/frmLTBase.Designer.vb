Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmLTBase
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso baseComponents IsNot Nothing Then
                baseComponents.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer (named so that the derived form's own
        '"components" does not clash with it)
        Private baseComponents As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.msMenu = New System.Windows.Forms.MenuStrip()
            Me.miFile = New System.Windows.Forms.ToolStripMenuItem()
            Me.miEditMenu = New System.Windows.Forms.ToolStripMenuItem()
            Me.miRecord = New System.Windows.Forms.ToolStripMenuItem()
            Me.miHelp = New System.Windows.Forms.ToolStripMenuItem()
            Me.miPrint = New System.Windows.Forms.ToolStripMenuItem()
            Me.miPrinterSetup = New System.Windows.Forms.ToolStripMenuItem()
            Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
            Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
            Me.miUndo = New System.Windows.Forms.ToolStripMenuItem()
            Me.miEdit = New System.Windows.Forms.ToolStripMenuItem()
            Me.miSave = New System.Windows.Forms.ToolStripMenuItem()
            Me.miDelete = New System.Windows.Forms.ToolStripMenuItem()
            Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
            Me.miPrevious = New System.Windows.Forms.ToolStripMenuItem()
            Me.miNext = New System.Windows.Forms.ToolStripMenuItem()
            Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
            Me.miFind = New System.Windows.Forms.ToolStripMenuItem()
            Me.miSort = New System.Windows.Forms.ToolStripMenuItem()
            Me.miScreenHelp = New System.Windows.Forms.ToolStripMenuItem()
            Me.miContents = New System.Windows.Forms.ToolStripMenuItem()
            Me.miHowToUse = New System.Windows.Forms.ToolStripMenuItem()
            Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
            Me.miAbout = New System.Windows.Forms.ToolStripMenuItem()
            Me.tsTools = New System.Windows.Forms.ToolStrip()
            Me.tbsiSave = New System.Windows.Forms.ToolStripButton()
            Me.tbsiUndo = New System.Windows.Forms.ToolStripButton()
            Me.tbsiDelete = New System.Windows.Forms.ToolStripButton()
            Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
            Me.tbsiPrev = New System.Windows.Forms.ToolStripButton()
            Me.tbsiNext = New System.Windows.Forms.ToolStripButton()
            Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
            Me.tbsiFind = New System.Windows.Forms.ToolStripButton()
            Me.tbsiSort = New System.Windows.Forms.ToolStripButton()
            Me.tbsiEdit = New System.Windows.Forms.ToolStripButton()
            Me.tbsiPrint = New System.Windows.Forms.ToolStripButton()
            Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
            Me.tbsiHelp = New System.Windows.Forms.ToolStripButton()
            Me.tbsiClose = New System.Windows.Forms.ToolStripButton()
            Me.lblModeCaption = New System.Windows.Forms.ToolStripLabel()
            Me.lblMode = New System.Windows.Forms.ToolStripLabel()
            Me.lblStatusCaption = New System.Windows.Forms.ToolStripLabel()
            Me.lblStatus = New System.Windows.Forms.ToolStripLabel()
            Me.msMenu.SuspendLayout()
            Me.tsTools.SuspendLayout()
            Me.SuspendLayout()
            '
            'msMenu
            '
            Me.msMenu.AllowMerge = False
            Me.msMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.msMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.miEditMenu, Me.miRecord, Me.miHelp})
            Me.msMenu.Location = New System.Drawing.Point(0, 0)
            Me.msMenu.Name = "msMenu"
            Me.msMenu.Size = New System.Drawing.Size(799, 24)
            Me.msMenu.TabIndex = 0
            '
            'miFile
            '
            Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miPrint, Me.miPrinterSetup, Me.ToolStripSeparator1, Me.miClose})
            Me.miFile.Name = "miFile"
            Me.miFile.Text = "&File"
            '
            'miPrint
            '
            Me.miPrint.Name = "miPrint"
            Me.miPrint.Text = "&Print Screen"
            '
            'miPrinterSetup
            '
            Me.miPrinterSetup.Name = "miPrinterSetup"
            Me.miPrinterSetup.Text = "Printer Set&up..."
            '
            'ToolStripSeparator1
            '
            Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
            '
            'miClose
            '
            Me.miClose.Name = "miClose"
            Me.miClose.Text = "&Close"
            '
            'miEditMenu
            '
            Me.miEditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miUndo, Me.miEdit})
            Me.miEditMenu.Name = "miEditMenu"
            Me.miEditMenu.Text = "&Edit"
            '
            'miUndo
            '
            Me.miUndo.Name = "miUndo"
            Me.miUndo.Text = "&Undo Changes"
            '
            'miEdit
            '
            Me.miEdit.Name = "miEdit"
            Me.miEdit.Text = "&Edit Check"
            '
            'miRecord
            '
            Me.miRecord.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miSave, Me.miDelete, Me.ToolStripSeparator2, Me.miPrevious, Me.miNext, Me.ToolStripSeparator3, Me.miFind, Me.miSort})
            Me.miRecord.Name = "miRecord"
            Me.miRecord.Text = "&Record"
            '
            'miSave
            '
            Me.miSave.Name = "miSave"
            Me.miSave.Text = "&Save"
            '
            'miDelete
            '
            Me.miDelete.Name = "miDelete"
            Me.miDelete.Text = "&Delete"
            '
            'ToolStripSeparator2
            '
            Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
            '
            'miPrevious
            '
            Me.miPrevious.Name = "miPrevious"
            Me.miPrevious.Text = "&Previous"
            '
            'miNext
            '
            Me.miNext.Name = "miNext"
            Me.miNext.Text = "&Next"
            '
            'ToolStripSeparator3
            '
            Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
            '
            'miFind
            '
            Me.miFind.Name = "miFind"
            Me.miFind.Text = "&Find..."
            '
            'miSort
            '
            Me.miSort.Name = "miSort"
            Me.miSort.Text = "S&ort..."
            '
            'miHelp
            '
            Me.miHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miScreenHelp, Me.miContents, Me.miHowToUse, Me.ToolStripSeparator7, Me.miAbout})
            Me.miHelp.Name = "miHelp"
            Me.miHelp.Text = "&Help"
            '
            'miScreenHelp
            '
            Me.miScreenHelp.Name = "miScreenHelp"
            Me.miScreenHelp.Text = "Screen &Help"
            '
            'miContents
            '
            Me.miContents.Name = "miContents"
            Me.miContents.Text = "&Contents"
            '
            'miHowToUse
            '
            Me.miHowToUse.Name = "miHowToUse"
            Me.miHowToUse.Text = "&How to Use Help"
            '
            'ToolStripSeparator7
            '
            Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
            '
            'miAbout
            '
            Me.miAbout.Name = "miAbout"
            Me.miAbout.Text = "&About"
            '
            'tsTools
            '
            Me.tsTools.AllowMerge = False
            Me.tsTools.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.tsTools.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
            Me.tsTools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbsiSave, Me.tbsiUndo, Me.tbsiDelete, Me.ToolStripSeparator4, Me.tbsiPrev, Me.tbsiNext, Me.ToolStripSeparator5, Me.tbsiFind, Me.tbsiSort, Me.tbsiEdit, Me.tbsiPrint, Me.ToolStripSeparator6, Me.tbsiHelp, Me.tbsiClose, Me.lblStatus, Me.lblStatusCaption, Me.lblMode, Me.lblModeCaption})
            Me.tsTools.Location = New System.Drawing.Point(0, 24)
            Me.tsTools.Name = "tsTools"
            Me.tsTools.Size = New System.Drawing.Size(799, 25)
            Me.tsTools.TabIndex = 1
            '
            'tbsiSave
            '
            Me.tbsiSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiSave.Name = "tbsiSave"
            Me.tbsiSave.Text = "Save"
            '
            'tbsiUndo
            '
            Me.tbsiUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiUndo.Name = "tbsiUndo"
            Me.tbsiUndo.Text = "Undo"
            '
            'tbsiDelete
            '
            Me.tbsiDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiDelete.Name = "tbsiDelete"
            Me.tbsiDelete.Text = "Delete"
            '
            'ToolStripSeparator4
            '
            Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
            '
            'tbsiPrev
            '
            Me.tbsiPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiPrev.Name = "tbsiPrev"
            Me.tbsiPrev.Text = "Previous"
            '
            'tbsiNext
            '
            Me.tbsiNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiNext.Name = "tbsiNext"
            Me.tbsiNext.Text = "Next"
            '
            'ToolStripSeparator5
            '
            Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
            '
            'tbsiFind
            '
            Me.tbsiFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiFind.Name = "tbsiFind"
            Me.tbsiFind.Text = "Find"
            '
            'tbsiSort
            '
            Me.tbsiSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiSort.Name = "tbsiSort"
            Me.tbsiSort.Text = "Sort"
            '
            'tbsiEdit
            '
            Me.tbsiEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiEdit.Name = "tbsiEdit"
            Me.tbsiEdit.Text = "Edit Check"
            '
            'tbsiPrint
            '
            Me.tbsiPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiPrint.Name = "tbsiPrint"
            Me.tbsiPrint.Text = "Print"
            '
            'ToolStripSeparator6
            '
            Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
            '
            'tbsiHelp
            '
            Me.tbsiHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiHelp.Name = "tbsiHelp"
            Me.tbsiHelp.Text = "Help"
            '
            'tbsiClose
            '
            Me.tbsiClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
            Me.tbsiClose.Name = "tbsiClose"
            Me.tbsiClose.Text = "Close"
            '
            'lblModeCaption
            '
            Me.lblModeCaption.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
            Me.lblModeCaption.Name = "lblModeCaption"
            Me.lblModeCaption.Text = "Mode:"
            '
            'lblMode
            '
            Me.lblMode.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
            Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblMode.Margin = New System.Windows.Forms.Padding(0, 1, 12, 2)
            Me.lblMode.Name = "lblMode"
            Me.lblMode.Text = ""
            '
            'lblStatusCaption
            '
            Me.lblStatusCaption.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
            Me.lblStatusCaption.Name = "lblStatusCaption"
            Me.lblStatusCaption.Text = "Status:"
            '
            'lblStatus
            '
            Me.lblStatus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
            Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblStatus.Margin = New System.Windows.Forms.Padding(0, 1, 12, 2)
            Me.lblStatus.Name = "lblStatus"
            Me.lblStatus.Text = ""
            '
            'frmLTBase
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(799, 540)
            Me.Controls.Add(Me.tsTools)
            Me.Controls.Add(Me.msMenu)
            Me.Name = "frmLTBase"
            Me.Text = "Loan/Application Register"
            Me.msMenu.ResumeLayout(False)
            Me.msMenu.PerformLayout()
            Me.tsTools.ResumeLayout(False)
            Me.tsTools.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents msMenu As System.Windows.Forms.MenuStrip
        Friend WithEvents miFile As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miEditMenu As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miRecord As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miHelp As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miPrint As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miPrinterSetup As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miUndo As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miEdit As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miSave As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miDelete As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents miPrevious As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miNext As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents miFind As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miSort As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miScreenHelp As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miContents As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents miHowToUse As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents miAbout As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents tsTools As System.Windows.Forms.ToolStrip
        Friend WithEvents tbsiSave As System.Windows.Forms.ToolStripButton
        Friend WithEvents tbsiUndo As System.Windows.Forms.ToolStripButton
        Friend WithEvents tbsiDelete As System.Windows.Forms.ToolStripButton
        Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents tbsiPrev As System.Windows.Forms.ToolStripButton
        Friend WithEvents tbsiNext As System.Windows.Forms.ToolStripButton
        Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents tbsiFind As System.Windows.Forms.ToolStripButton
        Friend WithEvents tbsiSort As System.Windows.Forms.ToolStripButton
        Friend WithEvents tbsiEdit As System.Windows.Forms.ToolStripButton
        Friend WithEvents tbsiPrint As System.Windows.Forms.ToolStripButton
        Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents tbsiHelp As System.Windows.Forms.ToolStripButton
        Friend WithEvents tbsiClose As System.Windows.Forms.ToolStripButton
        Friend WithEvents lblModeCaption As System.Windows.Forms.ToolStripLabel
        Friend WithEvents lblMode As System.Windows.Forms.ToolStripLabel
        Friend WithEvents lblStatusCaption As System.Windows.Forms.ToolStripLabel
        Friend WithEvents lblStatus As System.Windows.Forms.ToolStripLabel
    End Class
End Namespace
