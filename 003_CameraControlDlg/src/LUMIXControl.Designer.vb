<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LUMIXControl

    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Messtitel = New System.Windows.Forms.Label()
        Me.Messbalken = New System.Windows.Forms.GroupBox()
        Me.Drehung = New System.Windows.Forms.CheckBox()
        Me.chkLupe = New System.Windows.Forms.CheckBox()
        Me.chkRadius = New System.Windows.Forms.CheckBox()
        Me.chkStrecke = New System.Windows.Forms.CheckBox()
        Me.AnzeigeWb = New System.Windows.Forms.Label()
        Me.AnzeigeWa = New System.Windows.Forms.Label()
        Me.AnzeigeQ = New System.Windows.Forms.Label()
        Me.AnzeigeR = New System.Windows.Forms.Label()
        Me.AnzeigeL = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Meßfeld = New System.Windows.Forms.PictureBox()
        Me.Messbalken.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Meßfeld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Messtitel
        '
        Me.Messtitel.BackColor = System.Drawing.Color.Black
        Me.Messtitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messtitel.ForeColor = System.Drawing.Color.Yellow
        Me.Messtitel.Location = New System.Drawing.Point(567, 0)
        Me.Messtitel.Name = "Messtitel"
        Me.Messtitel.Size = New System.Drawing.Size(143, 24)
        Me.Messtitel.TabIndex = 116
        Me.Messtitel.Text = "Länge messen"
        Me.Messtitel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Messtitel, "Links: Wechseln zwischen Strecke / Radius")
        '
        'Messbalken
        '
        Me.Messbalken.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Messbalken.Controls.Add(Me.Drehung)
        Me.Messbalken.Controls.Add(Me.chkLupe)
        Me.Messbalken.Controls.Add(Me.chkRadius)
        Me.Messbalken.Controls.Add(Me.chkStrecke)
        Me.Messbalken.Controls.Add(Me.Messtitel)
        Me.Messbalken.Controls.Add(Me.AnzeigeWb)
        Me.Messbalken.Controls.Add(Me.AnzeigeWa)
        Me.Messbalken.Controls.Add(Me.AnzeigeQ)
        Me.Messbalken.Controls.Add(Me.AnzeigeR)
        Me.Messbalken.Controls.Add(Me.AnzeigeL)
        Me.Messbalken.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Messbalken.Location = New System.Drawing.Point(0, 0)
        Me.Messbalken.Name = "Messbalken"
        Me.Messbalken.Size = New System.Drawing.Size(800, 24)
        Me.Messbalken.TabIndex = 109
        Me.Messbalken.TabStop = False
        '
        'Drehung
        '
        Me.Drehung.Appearance = System.Windows.Forms.Appearance.Button
        Me.Drehung.Image = My.Resources.Resources.Drehen0
        Me.Drehung.Location = New System.Drawing.Point(732, 0)
        Me.Drehung.Name = "Drehung"
        Me.Drehung.Size = New System.Drawing.Size(24, 24)
        Me.Drehung.TabIndex = 131
        Me.Drehung.UseVisualStyleBackColor = True
        '
        'chkLupe
        '
        Me.chkLupe.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkLupe.Image = My.Resources.Resources.lupe
        Me.chkLupe.Location = New System.Drawing.Point(710, 0)
        Me.chkLupe.Name = "chkLupe"
        Me.chkLupe.Size = New System.Drawing.Size(24, 24)
        Me.chkLupe.TabIndex = 130
        Me.chkLupe.UseVisualStyleBackColor = True
        '
        'chkRadius
        '
        Me.chkRadius.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkRadius.Image = My.Resources.Resources.Radius_messen_i
        Me.chkRadius.Location = New System.Drawing.Point(776, 0)
        Me.chkRadius.Name = "chkRadius"
        Me.chkRadius.Size = New System.Drawing.Size(24, 24)
        Me.chkRadius.TabIndex = 129
        Me.chkRadius.UseVisualStyleBackColor = True
        '
        'chkStrecke
        '
        Me.chkStrecke.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkStrecke.Image = My.Resources.Resources.Linie_messen_i
        Me.chkStrecke.Location = New System.Drawing.Point(754, 0)
        Me.chkStrecke.Name = "chkStrecke"
        Me.chkStrecke.Size = New System.Drawing.Size(24, 24)
        Me.chkStrecke.TabIndex = 128
        Me.chkStrecke.UseVisualStyleBackColor = True
        '
        'AnzeigeWb
        '
        Me.AnzeigeWb.BackColor = System.Drawing.Color.Black
        Me.AnzeigeWb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzeigeWb.ForeColor = System.Drawing.Color.White
        Me.AnzeigeWb.Location = New System.Drawing.Point(479, 0)
        Me.AnzeigeWb.Name = "AnzeigeWb"
        Me.AnzeigeWb.Size = New System.Drawing.Size(88, 24)
        Me.AnzeigeWb.TabIndex = 115
        Me.AnzeigeWb.Text = "180,88 °"
        Me.AnzeigeWb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AnzeigeWa
        '
        Me.AnzeigeWa.BackColor = System.Drawing.Color.Black
        Me.AnzeigeWa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzeigeWa.ForeColor = System.Drawing.Color.White
        Me.AnzeigeWa.Location = New System.Drawing.Point(391, 0)
        Me.AnzeigeWa.Name = "AnzeigeWa"
        Me.AnzeigeWa.Size = New System.Drawing.Size(88, 24)
        Me.AnzeigeWa.TabIndex = 114
        Me.AnzeigeWa.Text = "180,88 °"
        Me.AnzeigeWa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AnzeigeQ
        '
        Me.AnzeigeQ.BackColor = System.Drawing.Color.Black
        Me.AnzeigeQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzeigeQ.ForeColor = System.Drawing.Color.White
        Me.AnzeigeQ.Location = New System.Drawing.Point(280, 0)
        Me.AnzeigeQ.Name = "AnzeigeQ"
        Me.AnzeigeQ.Size = New System.Drawing.Size(111, 24)
        Me.AnzeigeQ.TabIndex = 113
        Me.AnzeigeQ.Text = "R/G =  88,88"
        Me.AnzeigeQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AnzeigeR
        '
        Me.AnzeigeR.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AnzeigeR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzeigeR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AnzeigeR.Location = New System.Drawing.Point(140, 0)
        Me.AnzeigeR.Name = "AnzeigeR"
        Me.AnzeigeR.Size = New System.Drawing.Size(140, 24)
        Me.AnzeigeR.TabIndex = 112
        Me.AnzeigeR.Text = "Ø = 8888,88 mm"
        Me.AnzeigeR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AnzeigeL
        '
        Me.AnzeigeL.BackColor = System.Drawing.Color.Red
        Me.AnzeigeL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzeigeL.ForeColor = System.Drawing.Color.White
        Me.AnzeigeL.Location = New System.Drawing.Point(0, 0)
        Me.AnzeigeL.Name = "AnzeigeL"
        Me.AnzeigeL.Size = New System.Drawing.Size(140, 24)
        Me.AnzeigeL.TabIndex = 109
        Me.AnzeigeL.Text = "R = 8888,88 mm"
        Me.AnzeigeL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(0, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 600)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 119
        Me.PictureBox1.TabStop = False
        '
        'Meßfeld
        '
        Me.Meßfeld.BackColor = System.Drawing.Color.Transparent
        Me.Meßfeld.Location = New System.Drawing.Point(0, 25)
        Me.Meßfeld.Name = "Meßfeld"
        Me.Meßfeld.Size = New System.Drawing.Size(466, 387)
        Me.Meßfeld.TabIndex = 120
        Me.Meßfeld.TabStop = False
        '
        'LUMIXControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Meßfeld)
        Me.Controls.Add(Me.Messbalken)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "LUMIXControl"
        Me.Size = New System.Drawing.Size(800, 624)
        Me.Messbalken.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Meßfeld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Messbalken As System.Windows.Forms.GroupBox
    Friend WithEvents AnzeigeWa As System.Windows.Forms.Label
    Friend WithEvents AnzeigeQ As System.Windows.Forms.Label
    Friend WithEvents AnzeigeR As System.Windows.Forms.Label
    Friend WithEvents AnzeigeL As System.Windows.Forms.Label
    Friend WithEvents AnzeigeWb As System.Windows.Forms.Label
    Friend WithEvents Messtitel As System.Windows.Forms.Label
    Friend WithEvents chkRadius As System.Windows.Forms.CheckBox
    Friend WithEvents chkStrecke As System.Windows.Forms.CheckBox
    Friend WithEvents Drehung As System.Windows.Forms.CheckBox
    Friend WithEvents chkLupe As System.Windows.Forms.CheckBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Meßfeld As System.Windows.Forms.PictureBox
End Class
