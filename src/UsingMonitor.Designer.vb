<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UsingMonitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(227, 330)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 28)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5)
        Me.Label1.Size = New System.Drawing.Size(509, 305)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1. Plug the Melmeren Communications Cable into the EC10 Engine Controller and into any available USB Port in your Computer." & vbCrLf & vbCrLf & _
    "2. Under Communication click Detect COM Port. The active COM Ports appear in the Active COM Ports box." & vbCrLf & vbCrLf & _
    "3. Click the COM Port the cable is connected to, then under Communication click Start Comm... The indicator shows COMMUNICATING and the engine readings are shown as they arrive." & vbCrLf & vbCrLf & _
    "4. To log the readings, under Data Logging click Start Logging and save the log as a comma delimited (.csv) file, which can be viewed in EXCEL. The indicator shows DATA LOGGING." & vbCrLf & vbCrLf & _
    "5. Under Data Logging click Finish Logging to stop logging and close the file." & vbCrLf & vbCrLf & _
    "6. Under Communication click Finish Comm... to close the COM Port." & vbCrLf & vbCrLf & _
    "7. Under File click Exit to close the program."
        '
        'UsingMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(533, 370)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "UsingMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Using the EC10 Diagnostics Interface"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
