<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMonitor
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMonitor))
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelRpm = New System.Windows.Forms.Label
        Me.LabelIgnAngle = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabelIgnMap = New System.Windows.Forms.Label
        Me.LabelRevLimit = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Button_Exit
        '
        Me.Button_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Exit.Location = New System.Drawing.Point(230, 160)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(88, 23)
        Me.Button_Exit.TabIndex = 45
        Me.Button_Exit.Text = "Exit"
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "RPM:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 24)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "ANGLE:"
        '
        'LabelRpm
        '
        Me.LabelRpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelRpm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRpm.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelRpm.ForeColor = System.Drawing.Color.Blue
        Me.LabelRpm.Location = New System.Drawing.Point(110, 35)
        Me.LabelRpm.Name = "LabelRpm"
        Me.LabelRpm.Size = New System.Drawing.Size(80, 30)
        Me.LabelRpm.TabIndex = 49
        Me.LabelRpm.Text = "0"
        Me.LabelRpm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelIgnAngle
        '
        Me.LabelIgnAngle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelIgnAngle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelIgnAngle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelIgnAngle.ForeColor = System.Drawing.Color.Blue
        Me.LabelIgnAngle.Location = New System.Drawing.Point(110, 65)
        Me.LabelIgnAngle.Name = "LabelIgnAngle"
        Me.LabelIgnAngle.Size = New System.Drawing.Size(80, 30)
        Me.LabelIgnAngle.TabIndex = 52
        Me.LabelIgnAngle.Text = "0"
        Me.LabelIgnAngle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(196, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 17)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "[deg]"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(33, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 16)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Ign. map:"
        '
        'LabelIgnMap
        '
        Me.LabelIgnMap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelIgnMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelIgnMap.ForeColor = System.Drawing.Color.Blue
        Me.LabelIgnMap.Location = New System.Drawing.Point(110, 124)
        Me.LabelIgnMap.Name = "LabelIgnMap"
        Me.LabelIgnMap.Size = New System.Drawing.Size(80, 22)
        Me.LabelIgnMap.TabIndex = 59
        '
        'LabelRevLimit
        '
        Me.LabelRevLimit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRevLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelRevLimit.ForeColor = System.Drawing.Color.Red
        Me.LabelRevLimit.Location = New System.Drawing.Point(233, 43)
        Me.LabelRevLimit.Name = "LabelRevLimit"
        Me.LabelRevLimit.Size = New System.Drawing.Size(85, 22)
        Me.LabelRevLimit.TabIndex = 62
        Me.LabelRevLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 215)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelRevLimit)
        Me.Controls.Add(Me.LabelIgnMap)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelIgnAngle)
        Me.Controls.Add(Me.LabelRpm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monitor - SPARKLINE Performance Ignition Systems"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelRpm As System.Windows.Forms.Label
    Friend WithEvents LabelIgnAngle As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelIgnMap As System.Windows.Forms.Label
    Friend WithEvents LabelRevLimit As System.Windows.Forms.Label
End Class
