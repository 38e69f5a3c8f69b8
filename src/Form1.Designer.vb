<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstDevices = New System.Windows.Forms.ListView
        Me.colNumber = New System.Windows.Forms.ColumnHeader
        Me.colSerial = New System.Windows.Forms.ColumnHeader
        Me.colDescription = New System.Windows.Forms.ColumnHeader
        Me.colLocationID = New System.Windows.Forms.ColumnHeader
        Me.colChipID = New System.Windows.Forms.ColumnHeader
        Me.btnReadFTDIChip = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstDevices
        '
        Me.lstDevices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNumber, Me.colSerial, Me.colDescription, Me.colLocationID, Me.colChipID})
        Me.lstDevices.Location = New System.Drawing.Point(18, 162)
        Me.lstDevices.Name = "lstDevices"
        Me.lstDevices.Size = New System.Drawing.Size(604, 102)
        Me.lstDevices.TabIndex = 64
        Me.lstDevices.UseCompatibleStateImageBehavior = False
        Me.lstDevices.View = System.Windows.Forms.View.Details
        '
        'colNumber
        '
        Me.colNumber.Text = "Number"
        Me.colNumber.Width = 70
        '
        'colSerial
        '
        Me.colSerial.Text = "Serial Number"
        Me.colSerial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colSerial.Width = 133
        '
        'colDescription
        '
        Me.colDescription.Text = "Description"
        Me.colDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colDescription.Width = 162
        '
        'colLocationID
        '
        Me.colLocationID.Text = "Location ID"
        Me.colLocationID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colLocationID.Width = 112
        '
        'colChipID
        '
        Me.colChipID.Text = "Chip ID"
        Me.colChipID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colChipID.Width = 132
        '
        'btnReadFTDIChip
        '
        Me.btnReadFTDIChip.Location = New System.Drawing.Point(18, 116)
        Me.btnReadFTDIChip.Name = "btnReadFTDIChip"
        Me.btnReadFTDIChip.Size = New System.Drawing.Size(179, 29)
        Me.btnReadFTDIChip.TabIndex = 68
        Me.btnReadFTDIChip.Text = "Read FTDI Chip"
        Me.btnReadFTDIChip.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(145, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(338, 40)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Reading FTDI Serial/USB Chip ID Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Example)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(443, 116)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(179, 29)
        Me.btnClear.TabIndex = 70
        Me.btnClear.Text = "Clear Display"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 294)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnReadFTDIChip)
        Me.Controls.Add(Me.lstDevices)
        Me.Name = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstDevices As System.Windows.Forms.ListView
    Friend WithEvents colNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSerial As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLocationID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colChipID As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnReadFTDIChip As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button

End Class
