<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSPK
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
        Me.btnPerhitungan = New System.Windows.Forms.Button()
        Me.lbHasil = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lvHasilAnalisa = New System.Windows.Forms.ListView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvAlternatifKriteria = New System.Windows.Forms.ListView()
        Me.lvHasilV = New System.Windows.Forms.ListView()
        Me.lvNilaiS = New System.Windows.Forms.ListView()
        Me.lvKriteria = New System.Windows.Forms.ListView()
        Me.lvCostBenefit = New System.Windows.Forms.ListView()
        Me.lvAlternatifRanking = New System.Windows.Forms.ListView()
        Me.lvHasilRanking = New System.Windows.Forms.ListView()
        Me.lvKepentingan = New System.Windows.Forms.ListView()
        Me.lvBobotKepentingan = New System.Windows.Forms.ListView()
        Me.lvPangkat = New System.Windows.Forms.ListView()
        Me.lvAlternatif = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'btnPerhitungan
        '
        Me.btnPerhitungan.Location = New System.Drawing.Point(329, 13)
        Me.btnPerhitungan.Name = "btnPerhitungan"
        Me.btnPerhitungan.Size = New System.Drawing.Size(75, 23)
        Me.btnPerhitungan.TabIndex = 65
        Me.btnPerhitungan.Text = "Perhitungan"
        Me.btnPerhitungan.UseVisualStyleBackColor = True
        '
        'lbHasil
        '
        Me.lbHasil.AutoSize = True
        Me.lbHasil.Location = New System.Drawing.Point(21, 158)
        Me.lbHasil.Name = "lbHasil"
        Me.lbHasil.Size = New System.Drawing.Size(0, 13)
        Me.lbHasil.TabIndex = 64
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 13)
        Me.Label16.TabIndex = 63
        Me.Label16.Text = "Hasil Analisa Produk"
        '
        'lvHasilAnalisa
        '
        Me.lvHasilAnalisa.Location = New System.Drawing.Point(19, 42)
        Me.lvHasilAnalisa.Name = "lvHasilAnalisa"
        Me.lvHasilAnalisa.Size = New System.Drawing.Size(383, 103)
        Me.lvHasilAnalisa.TabIndex = 62
        Me.lvHasilAnalisa.UseCompatibleStateImageBehavior = False
        Me.lvHasilAnalisa.View = System.Windows.Forms.View.Details
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 538)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Alternatif Kriteria"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 450)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "CostBenefit"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(423, 295)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "Hasil V"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(423, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Nilai S"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 277)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Kriteria"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(423, 540)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 13)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "Alternatif Ranking"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(423, 418)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Hasil Ranking"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 365)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Kepentingan"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(423, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 13)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Bobot Kepentingan"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(423, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Pangkat"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 191)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Alternatif"
        '
        'lvAlternatifKriteria
        '
        Me.lvAlternatifKriteria.Location = New System.Drawing.Point(18, 554)
        Me.lvAlternatifKriteria.Name = "lvAlternatifKriteria"
        Me.lvAlternatifKriteria.Size = New System.Drawing.Size(386, 107)
        Me.lvAlternatifKriteria.TabIndex = 43
        Me.lvAlternatifKriteria.UseCompatibleStateImageBehavior = False
        Me.lvAlternatifKriteria.View = System.Windows.Forms.View.Details
        '
        'lvHasilV
        '
        Me.lvHasilV.Location = New System.Drawing.Point(423, 311)
        Me.lvHasilV.Name = "lvHasilV"
        Me.lvHasilV.Size = New System.Drawing.Size(150, 103)
        Me.lvHasilV.TabIndex = 44
        Me.lvHasilV.UseCompatibleStateImageBehavior = False
        Me.lvHasilV.View = System.Windows.Forms.View.Details
        '
        'lvNilaiS
        '
        Me.lvNilaiS.Location = New System.Drawing.Point(423, 186)
        Me.lvNilaiS.Name = "lvNilaiS"
        Me.lvNilaiS.Size = New System.Drawing.Size(150, 103)
        Me.lvNilaiS.TabIndex = 42
        Me.lvNilaiS.UseCompatibleStateImageBehavior = False
        Me.lvNilaiS.View = System.Windows.Forms.View.Details
        '
        'lvKriteria
        '
        Me.lvKriteria.Location = New System.Drawing.Point(18, 293)
        Me.lvKriteria.Name = "lvKriteria"
        Me.lvKriteria.Size = New System.Drawing.Size(386, 60)
        Me.lvKriteria.TabIndex = 40
        Me.lvKriteria.UseCompatibleStateImageBehavior = False
        Me.lvKriteria.View = System.Windows.Forms.View.Details
        '
        'lvCostBenefit
        '
        Me.lvCostBenefit.Location = New System.Drawing.Point(18, 466)
        Me.lvCostBenefit.Name = "lvCostBenefit"
        Me.lvCostBenefit.Size = New System.Drawing.Size(386, 60)
        Me.lvCostBenefit.TabIndex = 41
        Me.lvCostBenefit.UseCompatibleStateImageBehavior = False
        Me.lvCostBenefit.View = System.Windows.Forms.View.Details
        '
        'lvAlternatifRanking
        '
        Me.lvAlternatifRanking.Location = New System.Drawing.Point(423, 556)
        Me.lvAlternatifRanking.Name = "lvAlternatifRanking"
        Me.lvAlternatifRanking.Size = New System.Drawing.Size(150, 103)
        Me.lvAlternatifRanking.TabIndex = 45
        Me.lvAlternatifRanking.UseCompatibleStateImageBehavior = False
        Me.lvAlternatifRanking.View = System.Windows.Forms.View.Details
        '
        'lvHasilRanking
        '
        Me.lvHasilRanking.Location = New System.Drawing.Point(423, 434)
        Me.lvHasilRanking.Name = "lvHasilRanking"
        Me.lvHasilRanking.Size = New System.Drawing.Size(150, 103)
        Me.lvHasilRanking.TabIndex = 49
        Me.lvHasilRanking.UseCompatibleStateImageBehavior = False
        Me.lvHasilRanking.View = System.Windows.Forms.View.Details
        '
        'lvKepentingan
        '
        Me.lvKepentingan.Location = New System.Drawing.Point(18, 381)
        Me.lvKepentingan.Name = "lvKepentingan"
        Me.lvKepentingan.Size = New System.Drawing.Size(386, 60)
        Me.lvKepentingan.TabIndex = 50
        Me.lvKepentingan.UseCompatibleStateImageBehavior = False
        Me.lvKepentingan.View = System.Windows.Forms.View.Details
        '
        'lvBobotKepentingan
        '
        Me.lvBobotKepentingan.Location = New System.Drawing.Point(423, 35)
        Me.lvBobotKepentingan.Name = "lvBobotKepentingan"
        Me.lvBobotKepentingan.Size = New System.Drawing.Size(391, 55)
        Me.lvBobotKepentingan.TabIndex = 48
        Me.lvBobotKepentingan.UseCompatibleStateImageBehavior = False
        Me.lvBobotKepentingan.View = System.Windows.Forms.View.Details
        '
        'lvPangkat
        '
        Me.lvPangkat.Location = New System.Drawing.Point(423, 110)
        Me.lvPangkat.Name = "lvPangkat"
        Me.lvPangkat.Size = New System.Drawing.Size(391, 55)
        Me.lvPangkat.TabIndex = 46
        Me.lvPangkat.UseCompatibleStateImageBehavior = False
        Me.lvPangkat.View = System.Windows.Forms.View.Details
        '
        'lvAlternatif
        '
        Me.lvAlternatif.Location = New System.Drawing.Point(18, 207)
        Me.lvAlternatif.Name = "lvAlternatif"
        Me.lvAlternatif.Size = New System.Drawing.Size(386, 60)
        Me.lvAlternatif.TabIndex = 47
        Me.lvAlternatif.UseCompatibleStateImageBehavior = False
        Me.lvAlternatif.View = System.Windows.Forms.View.Details
        '
        'FormSPK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 677)
        Me.Controls.Add(Me.btnPerhitungan)
        Me.Controls.Add(Me.lbHasil)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lvHasilAnalisa)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvAlternatifKriteria)
        Me.Controls.Add(Me.lvHasilV)
        Me.Controls.Add(Me.lvNilaiS)
        Me.Controls.Add(Me.lvKriteria)
        Me.Controls.Add(Me.lvCostBenefit)
        Me.Controls.Add(Me.lvAlternatifRanking)
        Me.Controls.Add(Me.lvHasilRanking)
        Me.Controls.Add(Me.lvKepentingan)
        Me.Controls.Add(Me.lvBobotKepentingan)
        Me.Controls.Add(Me.lvPangkat)
        Me.Controls.Add(Me.lvAlternatif)
        Me.Name = "FormSPK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SPK Metode Weighted Product (WP) - http://demoapps.example"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPerhitungan As System.Windows.Forms.Button
    Friend WithEvents lbHasil As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lvHasilAnalisa As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvAlternatifKriteria As System.Windows.Forms.ListView
    Friend WithEvents lvHasilV As System.Windows.Forms.ListView
    Friend WithEvents lvNilaiS As System.Windows.Forms.ListView
    Friend WithEvents lvKriteria As System.Windows.Forms.ListView
    Friend WithEvents lvCostBenefit As System.Windows.Forms.ListView
    Friend WithEvents lvAlternatifRanking As System.Windows.Forms.ListView
    Friend WithEvents lvHasilRanking As System.Windows.Forms.ListView
    Friend WithEvents lvKepentingan As System.Windows.Forms.ListView
    Friend WithEvents lvBobotKepentingan As System.Windows.Forms.ListView
    Friend WithEvents lvPangkat As System.Windows.Forms.ListView
    Friend WithEvents lvAlternatif As System.Windows.Forms.ListView

End Class
