<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodeForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeForm))
        Me.BtCerrar = New System.Windows.Forms.Button()
        Me.Lb1 = New System.Windows.Forms.Label()
        Me.Tabla1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb2 = New System.Windows.Forms.Label()
        Me.RtBox = New System.Windows.Forms.RichTextBox()
        Me.MnContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnSeleccionar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnCopiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnCerrar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tabla1.SuspendLayout()
        Me.MnContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtCerrar
        '
        resources.ApplyResources(Me.BtCerrar, "BtCerrar")
        Me.BtCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtCerrar.Name = "BtCerrar"
        Me.BtCerrar.UseVisualStyleBackColor = True
        '
        'Lb1
        '
        resources.ApplyResources(Me.Lb1, "Lb1")
        Me.Lb1.ForeColor = System.Drawing.Color.Black
        Me.Lb1.Name = "Lb1"
        '
        'Tabla1
        '
        resources.ApplyResources(Me.Tabla1, "Tabla1")
        Me.Tabla1.Controls.Add(Me.Lb1, 0, 0)
        Me.Tabla1.Controls.Add(Me.BtCerrar, 2, 0)
        Me.Tabla1.Controls.Add(Me.Lb2, 1, 0)
        Me.Tabla1.Name = "Tabla1"
        '
        'Lb2
        '
        resources.ApplyResources(Me.Lb2, "Lb2")
        Me.Lb2.Name = "Lb2"
        '
        'RtBox
        '
        Me.RtBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RtBox.ContextMenuStrip = Me.MnContext
        Me.RtBox.DetectUrls = False
        resources.ApplyResources(Me.RtBox, "RtBox")
        Me.RtBox.ForeColor = System.Drawing.Color.White
        Me.RtBox.Name = "RtBox"
        Me.RtBox.ReadOnly = True
        '
        'MnContext
        '
        Me.MnContext.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.MnContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnSeleccionar, Me.MnCopiar, Me.Sep1, Me.MnCerrar})
        Me.MnContext.Name = "mnContext"
        Me.MnContext.ShowCheckMargin = True
        Me.MnContext.ShowImageMargin = False
        resources.ApplyResources(Me.MnContext, "MnContext")
        '
        'MnSeleccionar
        '
        Me.MnSeleccionar.Name = "MnSeleccionar"
        resources.ApplyResources(Me.MnSeleccionar, "MnSeleccionar")
        '
        'MnCopiar
        '
        Me.MnCopiar.Name = "MnCopiar"
        resources.ApplyResources(Me.MnCopiar, "MnCopiar")
        '
        'Sep1
        '
        Me.Sep1.Name = "Sep1"
        resources.ApplyResources(Me.Sep1, "Sep1")
        '
        'MnCerrar
        '
        Me.MnCerrar.Name = "MnCerrar"
        resources.ApplyResources(Me.MnCerrar, "MnCerrar")
        '
        'CodeForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.BtCerrar
        Me.Controls.Add(Me.RtBox)
        Me.Controls.Add(Me.Tabla1)
        Me.MaximizeBox = False
        Me.Name = "CodeForm"
        Me.ShowIcon = False
        Me.Tabla1.ResumeLayout(False)
        Me.MnContext.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
