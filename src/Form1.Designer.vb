<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblGGApp = New System.Windows.Forms.Label()
        Me.lblMMApp = New System.Windows.Forms.Label()
        Me.lblAAApp = New System.Windows.Forms.Label()
        Me.lblOOApp = New System.Windows.Forms.Label()
        Me.lblMIApp = New System.Windows.Forms.Label()
        Me.lblSSApp = New System.Windows.Forms.Label()
        Me.lblTOTApp = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDiffEstesa = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.btnCalcola = New System.Windows.Forms.Button()
        Me.lblDiffEstesa2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAADiff = New System.Windows.Forms.Label()
        Me.lblMEDiff = New System.Windows.Forms.Label()
        Me.lblGGDiff = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblAnniversario = New System.Windows.Forms.Label()
        Me.lblStartNow = New System.Windows.Forms.Label()
        Me.lblGGTotApp = New System.Windows.Forms.Label()
        Me.lblTempoPC = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'lblGGApp
        '
        Me.lblGGApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGGApp.Location = New System.Drawing.Point(158, 128)
        Me.lblGGApp.Name = "lblGGApp"
        Me.lblGGApp.Size = New System.Drawing.Size(30, 17)
        Me.lblGGApp.TabIndex = 0
        Me.lblGGApp.Text = "Label1"
        Me.lblGGApp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMMApp
        '
        Me.lblMMApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMMApp.Location = New System.Drawing.Point(194, 128)
        Me.lblMMApp.Name = "lblMMApp"
        Me.lblMMApp.Size = New System.Drawing.Size(30, 17)
        Me.lblMMApp.TabIndex = 1
        Me.lblMMApp.Text = "Label2"
        Me.lblMMApp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAAApp
        '
        Me.lblAAApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAAApp.Location = New System.Drawing.Point(230, 128)
        Me.lblAAApp.Name = "lblAAApp"
        Me.lblAAApp.Size = New System.Drawing.Size(44, 17)
        Me.lblAAApp.TabIndex = 2
        Me.lblAAApp.Text = "Label3"
        Me.lblAAApp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOOApp
        '
        Me.lblOOApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOOApp.Location = New System.Drawing.Point(214, 79)
        Me.lblOOApp.Name = "lblOOApp"
        Me.lblOOApp.Size = New System.Drawing.Size(62, 17)
        Me.lblOOApp.TabIndex = 3
        Me.lblOOApp.Text = "Label4"
        Me.lblOOApp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMIApp
        '
        Me.lblMIApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMIApp.Location = New System.Drawing.Point(282, 79)
        Me.lblMIApp.Name = "lblMIApp"
        Me.lblMIApp.Size = New System.Drawing.Size(93, 17)
        Me.lblMIApp.TabIndex = 4
        Me.lblMIApp.Text = "Label5"
        Me.lblMIApp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSSApp
        '
        Me.lblSSApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSSApp.Location = New System.Drawing.Point(381, 79)
        Me.lblSSApp.Name = "lblSSApp"
        Me.lblSSApp.Size = New System.Drawing.Size(113, 17)
        Me.lblSSApp.TabIndex = 5
        Me.lblSSApp.Text = "Label6"
        Me.lblSSApp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTOTApp
        '
        Me.lblTOTApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTOTApp.Location = New System.Drawing.Point(280, 128)
        Me.lblTOTApp.Name = "lblTOTApp"
        Me.lblTOTApp.Size = New System.Drawing.Size(58, 17)
        Me.lblTOTApp.TabIndex = 6
        Me.lblTOTApp.Text = "Label7"
        Me.lblTOTApp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(155, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(339, 17)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "giorni Tot     ore Tot           minuti Tot                  sec Tot,millisecondi   "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "applicazione avviata da:"
        '
        'lblDiffEstesa
        '
        Me.lblDiffEstesa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDiffEstesa.Location = New System.Drawing.Point(33, 160)
        Me.lblDiffEstesa.Name = "lblDiffEstesa"
        Me.lblDiffEstesa.Size = New System.Drawing.Size(471, 56)
        Me.lblDiffEstesa.TabIndex = 10
        Me.lblDiffEstesa.Text = "Label7"
        Me.lblDiffEstesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(72, 282)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(183, 20)
        Me.DateTimePicker1.TabIndex = 11
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(278, 282)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(183, 20)
        Me.DateTimePicker2.TabIndex = 12
        '
        'btnCalcola
        '
        Me.btnCalcola.Location = New System.Drawing.Point(410, 255)
        Me.btnCalcola.Name = "btnCalcola"
        Me.btnCalcola.Size = New System.Drawing.Size(93, 24)
        Me.btnCalcola.TabIndex = 13
        Me.btnCalcola.Text = "calcola"
        Me.btnCalcola.UseVisualStyleBackColor = True
        Me.btnCalcola.Visible = False
        '
        'lblDiffEstesa2
        '
        Me.lblDiffEstesa2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDiffEstesa2.Location = New System.Drawing.Point(33, 361)
        Me.lblDiffEstesa2.Name = "lblDiffEstesa2"
        Me.lblDiffEstesa2.Size = New System.Drawing.Size(471, 56)
        Me.lblDiffEstesa2.TabIndex = 14
        Me.lblDiffEstesa2.Text = "Label7"
        Me.lblDiffEstesa2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(213, 314)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 17)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Anni        Mesi     Giorni   "
        '
        'lblAADiff
        '
        Me.lblAADiff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAADiff.Location = New System.Drawing.Point(212, 331)
        Me.lblAADiff.Name = "lblAADiff"
        Me.lblAADiff.Size = New System.Drawing.Size(44, 17)
        Me.lblAADiff.TabIndex = 17
        Me.lblAADiff.Text = "Label3"
        Me.lblAADiff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMEDiff
        '
        Me.lblMEDiff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMEDiff.Location = New System.Drawing.Point(262, 331)
        Me.lblMEDiff.Name = "lblMEDiff"
        Me.lblMEDiff.Size = New System.Drawing.Size(30, 17)
        Me.lblMEDiff.TabIndex = 16
        Me.lblMEDiff.Text = "Label2"
        Me.lblMEDiff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGGDiff
        '
        Me.lblGGDiff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGGDiff.Location = New System.Drawing.Point(298, 331)
        Me.lblGGDiff.Name = "lblGGDiff"
        Me.lblGGDiff.Size = New System.Drawing.Size(30, 17)
        Me.lblGGDiff.TabIndex = 15
        Me.lblGGDiff.Text = "Label1"
        Me.lblGGDiff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(233, 261)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "differenza tra"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(261, 285)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "e"
        '
        'lblAnniversario
        '
        Me.lblAnniversario.Location = New System.Drawing.Point(98, 332)
        Me.lblAnniversario.Name = "lblAnniversario"
        Me.lblAnniversario.Size = New System.Drawing.Size(351, 16)
        Me.lblAnniversario.TabIndex = 21
        Me.lblAnniversario.Text = "ANNIVERSARIO                                                         COMPLEANNO"
        Me.lblAnniversario.Visible = False
        '
        'lblStartNow
        '
        Me.lblStartNow.Location = New System.Drawing.Point(30, 19)
        Me.lblStartNow.Name = "lblStartNow"
        Me.lblStartNow.Size = New System.Drawing.Size(474, 22)
        Me.lblStartNow.TabIndex = 22
        Me.lblStartNow.Text = "Label6"
        Me.lblStartNow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGGTotApp
        '
        Me.lblGGTotApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGGTotApp.Location = New System.Drawing.Point(158, 79)
        Me.lblGGTotApp.Name = "lblGGTotApp"
        Me.lblGGTotApp.Size = New System.Drawing.Size(50, 17)
        Me.lblGGTotApp.TabIndex = 23
        Me.lblGGTotApp.Text = "Label1"
        Me.lblGGTotApp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTempoPC
        '
        Me.lblTempoPC.AutoSize = True
        Me.lblTempoPC.Location = New System.Drawing.Point(349, 128)
        Me.lblTempoPC.Name = "lblTempoPC"
        Me.lblTempoPC.Size = New System.Drawing.Size(39, 13)
        Me.lblTempoPC.TabIndex = 24
        Me.lblTempoPC.Text = "Label6"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(155, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(183, 17)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "giorni    mesi     anni            hh:mm:ss"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(30, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "applicazione avviata da:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Location = New System.Drawing.Point(33, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(470, 10)
        Me.Label8.TabIndex = 27
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 453)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblTempoPC)
        Me.Controls.Add(Me.lblGGTotApp)
        Me.Controls.Add(Me.lblStartNow)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblAADiff)
        Me.Controls.Add(Me.lblMEDiff)
        Me.Controls.Add(Me.lblGGDiff)
        Me.Controls.Add(Me.lblDiffEstesa2)
        Me.Controls.Add(Me.btnCalcola)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.lblDiffEstesa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTOTApp)
        Me.Controls.Add(Me.lblSSApp)
        Me.Controls.Add(Me.lblMIApp)
        Me.Controls.Add(Me.lblOOApp)
        Me.Controls.Add(Me.lblAAApp)
        Me.Controls.Add(Me.lblMMApp)
        Me.Controls.Add(Me.lblGGApp)
        Me.Controls.Add(Me.lblAnniversario)
        Me.Controls.Add(Me.Label2)
        Me.Name = "Form1"
        Me.Text = "Il tempo e le date"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblGGApp As System.Windows.Forms.Label
    Friend WithEvents lblMMApp As System.Windows.Forms.Label
    Friend WithEvents lblAAApp As System.Windows.Forms.Label
    Friend WithEvents lblOOApp As System.Windows.Forms.Label
    Friend WithEvents lblMIApp As System.Windows.Forms.Label
    Friend WithEvents lblSSApp As System.Windows.Forms.Label
    Friend WithEvents lblTOTApp As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDiffEstesa As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnCalcola As System.Windows.Forms.Button
    Friend WithEvents lblDiffEstesa2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAADiff As System.Windows.Forms.Label
    Friend WithEvents lblMEDiff As System.Windows.Forms.Label
    Friend WithEvents lblGGDiff As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblAnniversario As System.Windows.Forms.Label
    Friend WithEvents lblStartNow As System.Windows.Forms.Label
    Friend WithEvents lblGGTotApp As System.Windows.Forms.Label
    Friend WithEvents lblTempoPC As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
