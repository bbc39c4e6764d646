<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyStopWatch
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MyStopWatch))
        Me.btStart = New tsaControls.tsaButton()
        Me.btStop = New tsaControls.tsaButton()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.TsaFlatFormHeader1 = New tsaControls.tsaFlatFormHeader()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btStart
        '
        Me.btStart.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btStart.BorderWidth = 0.5!
        Me.btStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btStart.ForeColor = System.Drawing.Color.White
        Me.btStart.HighlightColor = System.Drawing.Color.DimGray
        Me.btStart.Location = New System.Drawing.Point(3, 29)
        Me.btStart.Name = "btStart"
        Me.btStart.Size = New System.Drawing.Size(31, 24)
        Me.btStart.TabIndex = 0
        Me.btStart.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btStart, "Start / Pause")
        Me.btStart.UseVisualStyleBackColor = True
        '
        'btStop
        '
        Me.btStop.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btStop.BorderWidth = 0.5!
        Me.btStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btStop.ForeColor = System.Drawing.Color.White
        Me.btStop.HighlightColor = System.Drawing.Color.DimGray
        Me.btStop.Location = New System.Drawing.Point(3, 56)
        Me.btStop.Name = "btStop"
        Me.btStop.Size = New System.Drawing.Size(31, 24)
        Me.btStop.TabIndex = 0
        Me.btStop.Text = "O"
        Me.ToolTip1.SetToolTip(Me.btStop, "Reset")
        Me.btStop.UseVisualStyleBackColor = True
        '
        'lblTime
        '
        Me.lblTime.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(40, 29)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(148, 53)
        Me.lblTime.TabIndex = 0
        Me.lblTime.Text = "00:00:00.00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TsaFlatFormHeader1
        '
        Me.TsaFlatFormHeader1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TsaFlatFormHeader1.BorderWidth = 1
        Me.TsaFlatFormHeader1.CloseButton = True
        Me.TsaFlatFormHeader1.CloseWithCloseIcon = True
        Me.TsaFlatFormHeader1.Color1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TsaFlatFormHeader1.Color2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TsaFlatFormHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TsaFlatFormHeader1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.TsaFlatFormHeader1.InfoButton = False
        Me.TsaFlatFormHeader1.Location = New System.Drawing.Point(0, 0)
        Me.TsaFlatFormHeader1.MaximizeButton = False
        Me.TsaFlatFormHeader1.MinimizeButton = True
        Me.TsaFlatFormHeader1.MoveForm = True
        Me.TsaFlatFormHeader1.Name = "TsaFlatFormHeader1"
        Me.TsaFlatFormHeader1.Size = New System.Drawing.Size(191, 24)
        Me.TsaFlatFormHeader1.TabIndex = 0
        Me.TsaFlatFormHeader1.TextCloseIcon = "Cerrar"
        Me.TsaFlatFormHeader1.TextInfoIcon = "Información"
        Me.TsaFlatFormHeader1.TextMaximizeIcon = "Maximizar"
        Me.TsaFlatFormHeader1.TextMinimizeIcon = "Minimizar"
        Me.TsaFlatFormHeader1.TitleColor = System.Drawing.Color.White
        Me.TsaFlatFormHeader1.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TsaFlatFormHeader1.TitleText = "Cronómetro"
        '
        'Timer1
        '
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TsaFlatFormHeader1)
        Me.Panel1.Controls.Add(Me.btStop)
        Me.Panel1.Controls.Add(Me.lblTime)
        Me.Panel1.Controls.Add(Me.btStart)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(193, 92)
        Me.Panel1.TabIndex = 6
        '
        'MyStopWatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(193, 92)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MyStopWatch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "StopWatch"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btStart As tsaControls.tsaButton
    Friend WithEvents btStop As tsaControls.tsaButton
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents TsaFlatFormHeader1 As tsaControls.tsaFlatFormHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
