<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailControl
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
        Me.lblJednotka = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKapacita = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblVolnéMísto = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblVyužito = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SuspendLayout()
        '
        'lblJednotka
        '
        Me.lblJednotka.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblJednotka.Location = New System.Drawing.Point(3, 5)
        Me.lblJednotka.Name = "lblJednotka"
        Me.lblJednotka.TabIndex = 0
        '
        'lblKapacita
        '
        Me.lblKapacita.Location = New System.Drawing.Point(3, 28)
        Me.lblKapacita.Name = "lblKapacita"
        Me.lblKapacita.TabIndex = 1
        '
        'lblVolnéMísto
        '
        Me.lblVolnéMísto.Location = New System.Drawing.Point(3, 42)
        Me.lblVolnéMísto.Name = "lblVolnéMísto"
        Me.lblVolnéMísto.TabIndex = 2
        '
        'lblVyužito
        '
        Me.lblVyužito.Location = New System.Drawing.Point(3, 56)
        Me.lblVyužito.Name = "lblVyužito"
        Me.lblVyužito.TabIndex = 3
        '
        'DetailControl
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblJednotka)
        Me.Controls.Add(Me.lblKapacita)
        Me.Controls.Add(Me.lblVolnéMísto)
        Me.Controls.Add(Me.lblVyužito)
        Me.Name = "DetailControl"
        Me.Size = New System.Drawing.Size(102, 102)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblJednotka As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKapacita As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVolnéMísto As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVyužito As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class
