<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Result
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents tlv As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chFolder As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents chType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents chModified As System.Windows.Forms.ColumnHeader
    Friend WithEvents pSize As System.Windows.Forms.Panel
    Friend WithEvents cbSA As System.Windows.Forms.CheckBox
    Friend WithEvents cbSG As System.Windows.Forms.CheckBox
    Friend WithEvents cbSH As System.Windows.Forms.CheckBox
    Friend WithEvents cbSL As System.Windows.Forms.CheckBox
    Friend WithEvents cbSM As System.Windows.Forms.CheckBox
    Friend WithEvents cbSS As System.Windows.Forms.CheckBox
    Friend WithEvents cbST As System.Windows.Forms.CheckBox
    Friend WithEvents cbSE As System.Windows.Forms.CheckBox
    Friend WithEvents lScanned As System.Windows.Forms.Label
    Friend WithEvents lSScanned As System.Windows.Forms.Label
    Friend WithEvents lFound As System.Windows.Forms.Label
    Friend WithEvents lSFound As System.Windows.Forms.Label
    Friend WithEvents lFiltered As System.Windows.Forms.Label
    Friend WithEvents lSFiltered As System.Windows.Forms.Label
    Friend WithEvents lDone As System.Windows.Forms.Label
    Friend WithEvents lSDone As System.Windows.Forms.Label
    Friend WithEvents bDelete As System.Windows.Forms.Button
    Friend WithEvents bCheckByPaths As System.Windows.Forms.Button
    Friend WithEvents bSave As System.Windows.Forms.Button
    Friend WithEvents bClose As System.Windows.Forms.Button
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tlv = New System.Windows.Forms.ListView()
        Me.chName = New System.Windows.Forms.ColumnHeader()
        Me.chFolder = New System.Windows.Forms.ColumnHeader()
        Me.chSize = New System.Windows.Forms.ColumnHeader()
        Me.chType = New System.Windows.Forms.ColumnHeader()
        Me.chCreated = New System.Windows.Forms.ColumnHeader()
        Me.chModified = New System.Windows.Forms.ColumnHeader()
        Me.pSize = New System.Windows.Forms.Panel()
        Me.cbSA = New System.Windows.Forms.CheckBox()
        Me.cbSG = New System.Windows.Forms.CheckBox()
        Me.cbSH = New System.Windows.Forms.CheckBox()
        Me.cbSL = New System.Windows.Forms.CheckBox()
        Me.cbSM = New System.Windows.Forms.CheckBox()
        Me.cbSS = New System.Windows.Forms.CheckBox()
        Me.cbST = New System.Windows.Forms.CheckBox()
        Me.cbSE = New System.Windows.Forms.CheckBox()
        Me.lScanned = New System.Windows.Forms.Label()
        Me.lSScanned = New System.Windows.Forms.Label()
        Me.lFound = New System.Windows.Forms.Label()
        Me.lSFound = New System.Windows.Forms.Label()
        Me.lFiltered = New System.Windows.Forms.Label()
        Me.lSFiltered = New System.Windows.Forms.Label()
        Me.lDone = New System.Windows.Forms.Label()
        Me.lSDone = New System.Windows.Forms.Label()
        Me.bDelete = New System.Windows.Forms.Button()
        Me.bCheckByPaths = New System.Windows.Forms.Button()
        Me.bSave = New System.Windows.Forms.Button()
        Me.bClose = New System.Windows.Forms.Button()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.pSize.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlv: each column's Tag is its word key.
        '
        Me.tlv.CheckBoxes = True
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chFolder, Me.chSize, Me.chType, Me.chCreated, Me.chModified})
        Me.tlv.FullRowSelect = True
        Me.tlv.Location = New System.Drawing.Point(10, 10)
        Me.tlv.Name = "tlv"
        Me.tlv.Size = New System.Drawing.Size(860, 380)
        Me.tlv.View = System.Windows.Forms.View.Details
        Me.chName.Tag = "col_name"
        Me.chName.Width = 170
        Me.chFolder.Tag = "col_folder"
        Me.chFolder.Width = 260
        Me.chSize.Tag = "col_size"
        Me.chSize.Width = 80
        Me.chType.Tag = "col_type"
        Me.chType.Width = 90
        Me.chCreated.Tag = "col_created"
        Me.chCreated.Width = 125
        Me.chModified.Tag = "col_modified"
        Me.chModified.Width = 125
        '
        'pSize: the size boxes, in Main's order.
        '
        Me.pSize.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbSA, Me.cbSG, Me.cbSH, Me.cbSL, Me.cbSM, Me.cbSS, Me.cbST, Me.cbSE})
        Me.pSize.Location = New System.Drawing.Point(10, 396)
        Me.pSize.Name = "pSize"
        Me.pSize.Size = New System.Drawing.Size(860, 48)
        Dim boxes() As System.Windows.Forms.CheckBox = {Me.cbSA, Me.cbSG, Me.cbSH, Me.cbSL, Me.cbSM, Me.cbSS, Me.cbST, Me.cbSE}
        Dim keys() As String = {"all_sizes", "size_g", "size_h", "size_l", "size_m", "size_s", "size_t", "size_e"}
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).AccessibleDescription = keys(i)
            boxes(i).AutoSize = True
            boxes(i).Checked = True
            boxes(i).Location = New System.Drawing.Point(215 * (i Mod 4), 24 * (i \ 4))
        Next
        Me.cbSA.Name = "cbSA"
        Me.cbSG.Name = "cbSG"
        Me.cbSH.Name = "cbSH"
        Me.cbSL.Name = "cbSL"
        Me.cbSM.Name = "cbSM"
        Me.cbSS.Name = "cbSS"
        Me.cbST.Name = "cbST"
        Me.cbSE.Name = "cbSE"
        '
        'The statistics
        '
        Dim captions() As System.Windows.Forms.Label = {Me.lScanned, Me.lFound, Me.lFiltered, Me.lDone}
        Dim values() As System.Windows.Forms.Label = {Me.lSScanned, Me.lSFound, Me.lSFiltered, Me.lSDone}
        Dim words() As String = {"scanned", "found", "filtered", "elapsed"}
        For i As Integer = 0 To captions.Length - 1
            captions(i).AccessibleDescription = words(i)
            captions(i).Location = New System.Drawing.Point(10, 452 + 22 * i)
            captions(i).Size = New System.Drawing.Size(150, 20)
            values(i).Location = New System.Drawing.Point(160, 452 + 22 * i)
            values(i).Size = New System.Drawing.Size(500, 20)
        Next
        Me.lScanned.Name = "lScanned"
        Me.lSScanned.Name = "lSScanned"
        Me.lFound.Name = "lFound"
        Me.lSFound.Name = "lSFound"
        Me.lFiltered.Name = "lFiltered"
        Me.lSFiltered.Name = "lSFiltered"
        Me.lDone.Name = "lDone"
        Me.lSDone.Name = "lSDone"
        '
        'The buttons
        '
        Dim buttons() As System.Windows.Forms.Button = {Me.bDelete, Me.bCheckByPaths, Me.bSave, Me.bClose}
        Dim texts() As String = {"delete", "check_by_paths", "save_list", "close"}
        For i As Integer = 0 To buttons.Length - 1
            buttons(i).AccessibleDescription = texts(i)
            buttons(i).Location = New System.Drawing.Point(680, 452 + 24 * i)
            buttons(i).Size = New System.Drawing.Size(190, 23)
        Next
        Me.bDelete.Name = "bDelete"
        Me.bCheckByPaths.Name = "bCheckByPaths"
        Me.bSave.Name = "bSave"
        Me.bClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bClose.Name = "bClose"
        Me.sfd.Filter = "*.txt|*.txt|*.*|*.*"
        Me.ofd.Filter = Me.sfd.Filter
        '
        'Result
        '
        Me.CancelButton = Me.bClose
        Me.ClientSize = New System.Drawing.Size(880, 550)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.tlv, Me.pSize, Me.lScanned, Me.lSScanned, Me.lFound, Me.lSFound, Me.lFiltered, Me.lSFiltered, Me.lDone, Me.lSDone, Me.bDelete, Me.bCheckByPaths, Me.bSave, Me.bClose})
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Result"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.pSize.ResumeLayout(False)
        Me.pSize.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
