<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stats
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblStatName = New System.Windows.Forms.Label
        Me.lblValue = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnSub = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblStatName
        '
        Me.lblStatName.AutoSize = True
        Me.lblStatName.Location = New System.Drawing.Point(8, 4)
        Me.lblStatName.Name = "lblStatName"
        Me.lblStatName.Size = New System.Drawing.Size(39, 13)
        Me.lblStatName.TabIndex = 0
        Me.lblStatName.Text = "Label1"
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValue.Location = New System.Drawing.Point(76, 12)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(63, 20)
        Me.lblValue.TabIndex = 1
        Me.lblValue.Text = "Label2"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(152, 12)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(40, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "+"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnSub
        '
        Me.btnSub.Location = New System.Drawing.Point(200, 12)
        Me.btnSub.Name = "btnSub"
        Me.btnSub.Size = New System.Drawing.Size(40, 23)
        Me.btnSub.TabIndex = 3
        Me.btnSub.Text = "-"
        Me.btnSub.UseVisualStyleBackColor = True
        '
        'Stats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSub)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.lblStatName)
        Me.Name = "Stats"
        Me.Size = New System.Drawing.Size(266, 50)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatName As System.Windows.Forms.Label
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnSub As System.Windows.Forms.Button

End Class
