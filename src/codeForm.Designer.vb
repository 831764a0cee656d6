<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class codeForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(codeForm))
        Me.btCerrar = New System.Windows.Forms.Button
        Me.lb1 = New System.Windows.Forms.Label
        Me.tabla1 = New System.Windows.Forms.TableLayoutPanel
        Me.lb2 = New System.Windows.Forms.Label
        Me.rtBox = New System.Windows.Forms.RichTextBox
        Me.mnContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnSeleccionar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnCopiar = New System.Windows.Forms.ToolStripMenuItem
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnCerrar = New System.Windows.Forms.ToolStripMenuItem
        Me.tabla1.SuspendLayout()
        Me.mnContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'btCerrar
        '
        Me.btCerrar.AccessibleDescription = Nothing
        Me.btCerrar.AccessibleName = Nothing
        resources.ApplyResources(Me.btCerrar, "btCerrar")
        Me.btCerrar.BackgroundImage = Nothing
        Me.btCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btCerrar.Name = "btCerrar"
        Me.btCerrar.UseVisualStyleBackColor = True
        '
        'lb1
        '
        Me.lb1.AccessibleDescription = Nothing
        Me.lb1.AccessibleName = Nothing
        resources.ApplyResources(Me.lb1, "lb1")
        Me.lb1.ForeColor = System.Drawing.Color.Black
        Me.lb1.Name = "lb1"
        '
        'tabla1
        '
        Me.tabla1.AccessibleDescription = Nothing
        Me.tabla1.AccessibleName = Nothing
        resources.ApplyResources(Me.tabla1, "tabla1")
        Me.tabla1.BackgroundImage = Nothing
        Me.tabla1.Controls.Add(Me.lb1, 0, 0)
        Me.tabla1.Controls.Add(Me.btCerrar, 2, 0)
        Me.tabla1.Controls.Add(Me.lb2, 1, 0)
        Me.tabla1.Font = Nothing
        Me.tabla1.Name = "tabla1"
        '
        'lb2
        '
        Me.lb2.AccessibleDescription = Nothing
        Me.lb2.AccessibleName = Nothing
        resources.ApplyResources(Me.lb2, "lb2")
        Me.lb2.Name = "lb2"
        '
        'rtBox
        '
        Me.rtBox.AccessibleDescription = Nothing
        Me.rtBox.AccessibleName = Nothing
        resources.ApplyResources(Me.rtBox, "rtBox")
        Me.rtBox.BackColor = System.Drawing.Color.White
        Me.rtBox.BackgroundImage = Nothing
        Me.rtBox.ContextMenuStrip = Me.mnContext
        Me.rtBox.DetectUrls = False
        Me.rtBox.Font = Nothing
        Me.rtBox.ForeColor = System.Drawing.Color.Black
        Me.rtBox.Name = "rtBox"
        Me.rtBox.ReadOnly = True
        '
        'mnContext
        '
        Me.mnContext.AccessibleDescription = Nothing
        Me.mnContext.AccessibleName = Nothing
        resources.ApplyResources(Me.mnContext, "mnContext")
        Me.mnContext.BackgroundImage = Nothing
        Me.mnContext.Font = Nothing
        Me.mnContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnSeleccionar, Me.mnCopiar, Me.sep1, Me.mnCerrar})
        Me.mnContext.Name = "mnContext"
        Me.mnContext.ShowCheckMargin = True
        Me.mnContext.ShowImageMargin = False
        '
        'mnSeleccionar
        '
        Me.mnSeleccionar.AccessibleDescription = Nothing
        Me.mnSeleccionar.AccessibleName = Nothing
        resources.ApplyResources(Me.mnSeleccionar, "mnSeleccionar")
        Me.mnSeleccionar.BackgroundImage = Nothing
        Me.mnSeleccionar.Name = "mnSeleccionar"
        Me.mnSeleccionar.ShortcutKeyDisplayString = Nothing
        '
        'mnCopiar
        '
        Me.mnCopiar.AccessibleDescription = Nothing
        Me.mnCopiar.AccessibleName = Nothing
        resources.ApplyResources(Me.mnCopiar, "mnCopiar")
        Me.mnCopiar.BackgroundImage = Nothing
        Me.mnCopiar.Name = "mnCopiar"
        Me.mnCopiar.ShortcutKeyDisplayString = Nothing
        '
        'sep1
        '
        Me.sep1.AccessibleDescription = Nothing
        Me.sep1.AccessibleName = Nothing
        resources.ApplyResources(Me.sep1, "sep1")
        Me.sep1.Name = "sep1"
        '
        'mnCerrar
        '
        Me.mnCerrar.AccessibleDescription = Nothing
        Me.mnCerrar.AccessibleName = Nothing
        resources.ApplyResources(Me.mnCerrar, "mnCerrar")
        Me.mnCerrar.BackgroundImage = Nothing
        Me.mnCerrar.Name = "mnCerrar"
        Me.mnCerrar.ShortcutKeyDisplayString = Nothing
        '
        'codeForm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.btCerrar
        Me.Controls.Add(Me.rtBox)
        Me.Controls.Add(Me.tabla1)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.Name = "codeForm"
        Me.ShowIcon = False
        Me.tabla1.ResumeLayout(False)
        Me.mnContext.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btCerrar As System.Windows.Forms.Button
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents tabla1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lb2 As System.Windows.Forms.Label
    Friend WithEvents rtBox As System.Windows.Forms.RichTextBox
    Friend WithEvents mnContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnSeleccionar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnCopiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnCerrar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
End Class
