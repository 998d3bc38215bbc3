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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MinTextBox = New System.Windows.Forms.TextBox()
        Me.MinTrackBar = New System.Windows.Forms.TrackBar()
        Me.MaxTrackBar = New System.Windows.Forms.TrackBar()
        Me.MaxTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SliderPanel = New System.Windows.Forms.Panel()
        Me.PriceSlider = New System.Windows.Forms.Panel()
        CType(Me.MinTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SliderPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Minimum Price:"
        '
        'MinTextBox
        '
        Me.MinTextBox.Location = New System.Drawing.Point(155, 22)
        Me.MinTextBox.Name = "MinTextBox"
        Me.MinTextBox.Size = New System.Drawing.Size(100, 27)
        Me.MinTextBox.TabIndex = 1
        '
        'MinTrackBar
        '
        Me.MinTrackBar.Location = New System.Drawing.Point(261, 22)
        Me.MinTrackBar.Name = "MinTrackBar"
        Me.MinTrackBar.Size = New System.Drawing.Size(104, 56)
        Me.MinTrackBar.TabIndex = 2
        '
        'MaxTrackBar
        '
        Me.MaxTrackBar.Location = New System.Drawing.Point(261, 94)
        Me.MaxTrackBar.Name = "MaxTrackBar"
        Me.MaxTrackBar.Size = New System.Drawing.Size(104, 56)
        Me.MaxTrackBar.TabIndex = 5
        '
        'MaxTextBox
        '
        Me.MaxTextBox.Location = New System.Drawing.Point(155, 94)
        Me.MaxTextBox.Name = "MaxTextBox"
        Me.MaxTextBox.Size = New System.Drawing.Size(100, 27)
        Me.MaxTextBox.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Maximum Price:"
        '
        'SliderPanel
        '
        Me.SliderPanel.BackColor = System.Drawing.Color.LightGray
        Me.SliderPanel.Controls.Add(Me.PriceSlider)
        Me.SliderPanel.Location = New System.Drawing.Point(18, 161)
        Me.SliderPanel.Name = "SliderPanel"
        Me.SliderPanel.Size = New System.Drawing.Size(347, 44)
        Me.SliderPanel.TabIndex = 6
        '
        'PriceSlider
        '
        Me.PriceSlider.BackColor = System.Drawing.Color.Green
        Me.PriceSlider.Location = New System.Drawing.Point(0, 0)
        Me.PriceSlider.Name = "PriceSlider"
        Me.PriceSlider.Size = New System.Drawing.Size(0, 44)
        Me.PriceSlider.TabIndex = 7
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 241)
        Me.Controls.Add(Me.SliderPanel)
        Me.Controls.Add(Me.MaxTrackBar)
        Me.Controls.Add(Me.MaxTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MinTrackBar)
        Me.Controls.Add(Me.MinTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Consolas", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Price Range Slider"
        CType(Me.MinTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SliderPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents MinTextBox As TextBox
    Friend WithEvents MinTrackBar As TrackBar
    Friend WithEvents MaxTrackBar As TrackBar
    Friend WithEvents MaxTextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents SliderPanel As Panel
    Friend WithEvents PriceSlider As Panel
End Class
