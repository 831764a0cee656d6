<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lbUrl = New System.Windows.Forms.Label
        Me.cbUrl = New System.Windows.Forms.ComboBox
        Me.panelWeb = New System.Windows.Forms.Panel
        Me.wbHtml = New System.Windows.Forms.WebBrowser
        Me.strpEstado = New System.Windows.Forms.StatusStrip
        Me.lbEstado = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ArchivoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AbrirArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AtrásToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdelanteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActualizarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DetenerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InicioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HistorialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IrAGoogleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IrAElGuilleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IrARenmerixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VaciarHistorialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfiguraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AcercaDeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.lbOn = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pictIe = New System.Windows.Forms.PictureBox
        Me.btCerrar = New System.Windows.Forms.Button
        Me.pictLogo = New System.Windows.Forms.PictureBox
        Me.btGo = New System.Windows.Forms.Button
        Me.btParar = New System.Windows.Forms.Button
        Me.btRecargar = New System.Windows.Forms.Button
        Me.btStart = New System.Windows.Forms.Button
        Me.btForw = New System.Windows.Forms.Button
        Me.btBack = New System.Windows.Forms.Button
        Me.dlgFile = New System.Windows.Forms.OpenFileDialog
        Me.panelWeb.SuspendLayout()
        Me.strpEstado.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pictIe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbUrl
        '
        resources.ApplyResources(Me.lbUrl, "lbUrl")
        Me.lbUrl.Name = "lbUrl"
        '
        'cbUrl
        '
        resources.ApplyResources(Me.cbUrl, "cbUrl")
        Me.cbUrl.FormattingEnabled = True
        Me.cbUrl.Name = "cbUrl"
        '
        'panelWeb
        '
        resources.ApplyResources(Me.panelWeb, "panelWeb")
        Me.panelWeb.Controls.Add(Me.wbHtml)
        Me.panelWeb.Name = "panelWeb"
        '
        'wbHtml
        '
        resources.ApplyResources(Me.wbHtml, "wbHtml")
        Me.wbHtml.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbHtml.Name = "wbHtml"
        Me.wbHtml.Url = New System.Uri("", System.UriKind.Relative)
        '
        'strpEstado
        '
        resources.ApplyResources(Me.strpEstado, "strpEstado")
        Me.strpEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbEstado})
        Me.strpEstado.Name = "strpEstado"
        Me.strpEstado.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.strpEstado.ShowItemToolTips = True
        '
        'lbEstado
        '
        resources.ApplyResources(Me.lbEstado, "lbEstado")
        Me.lbEstado.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbEstado.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Spring = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem1, Me.ArchivoToolStripMenuItem, Me.HistorialToolStripMenuItem, Me.AcercaDeToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem1
        '
        Me.ArchivoToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbrirArchivoToolStripMenuItem, Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem1.Name = "ArchivoToolStripMenuItem1"
        resources.ApplyResources(Me.ArchivoToolStripMenuItem1, "ArchivoToolStripMenuItem1")
        '
        'AbrirArchivoToolStripMenuItem
        '
        resources.ApplyResources(Me.AbrirArchivoToolStripMenuItem, "AbrirArchivoToolStripMenuItem")
        Me.AbrirArchivoToolStripMenuItem.Name = "AbrirArchivoToolStripMenuItem"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        resources.ApplyResources(Me.SalirToolStripMenuItem, "SalirToolStripMenuItem")
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AtrásToolStripMenuItem, Me.AdelanteToolStripMenuItem, Me.ActualizarToolStripMenuItem, Me.DetenerToolStripMenuItem, Me.InicioToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        resources.ApplyResources(Me.ArchivoToolStripMenuItem, "ArchivoToolStripMenuItem")
        '
        'AtrásToolStripMenuItem
        '
        resources.ApplyResources(Me.AtrásToolStripMenuItem, "AtrásToolStripMenuItem")
        Me.AtrásToolStripMenuItem.Name = "AtrásToolStripMenuItem"
        '
        'AdelanteToolStripMenuItem
        '
        resources.ApplyResources(Me.AdelanteToolStripMenuItem, "AdelanteToolStripMenuItem")
        Me.AdelanteToolStripMenuItem.Name = "AdelanteToolStripMenuItem"
        '
        'ActualizarToolStripMenuItem
        '
        Me.ActualizarToolStripMenuItem.Name = "ActualizarToolStripMenuItem"
        resources.ApplyResources(Me.ActualizarToolStripMenuItem, "ActualizarToolStripMenuItem")
        '
        'DetenerToolStripMenuItem
        '
        Me.DetenerToolStripMenuItem.Name = "DetenerToolStripMenuItem"
        resources.ApplyResources(Me.DetenerToolStripMenuItem, "DetenerToolStripMenuItem")
        '
        'InicioToolStripMenuItem
        '
        Me.InicioToolStripMenuItem.Name = "InicioToolStripMenuItem"
        resources.ApplyResources(Me.InicioToolStripMenuItem, "InicioToolStripMenuItem")
        '
        'HistorialToolStripMenuItem
        '
        Me.HistorialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IrAGoogleToolStripMenuItem, Me.IrAElGuilleToolStripMenuItem, Me.IrARenmerixToolStripMenuItem, Me.VaciarHistorialToolStripMenuItem})
        Me.HistorialToolStripMenuItem.Name = "HistorialToolStripMenuItem"
        resources.ApplyResources(Me.HistorialToolStripMenuItem, "HistorialToolStripMenuItem")
        '
        'IrAGoogleToolStripMenuItem
        '
        Me.IrAGoogleToolStripMenuItem.Name = "IrAGoogleToolStripMenuItem"
        resources.ApplyResources(Me.IrAGoogleToolStripMenuItem, "IrAGoogleToolStripMenuItem")
        '
        'IrAElGuilleToolStripMenuItem
        '
        Me.IrAElGuilleToolStripMenuItem.Name = "IrAElGuilleToolStripMenuItem"
        resources.ApplyResources(Me.IrAElGuilleToolStripMenuItem, "IrAElGuilleToolStripMenuItem")
        '
        'IrARenmerixToolStripMenuItem
        '
        Me.IrARenmerixToolStripMenuItem.Name = "IrARenmerixToolStripMenuItem"
        resources.ApplyResources(Me.IrARenmerixToolStripMenuItem, "IrARenmerixToolStripMenuItem")
        '
        'VaciarHistorialToolStripMenuItem
        '
        Me.VaciarHistorialToolStripMenuItem.Name = "VaciarHistorialToolStripMenuItem"
        resources.ApplyResources(Me.VaciarHistorialToolStripMenuItem, "VaciarHistorialToolStripMenuItem")
        '
        'AcercaDeToolStripMenuItem
        '
        Me.AcercaDeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguraciónToolStripMenuItem, Me.AcercaDeToolStripMenuItem1})
        Me.AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        resources.ApplyResources(Me.AcercaDeToolStripMenuItem, "AcercaDeToolStripMenuItem")
        '
        'ConfiguraciónToolStripMenuItem
        '
        Me.ConfiguraciónToolStripMenuItem.Name = "ConfiguraciónToolStripMenuItem"
        resources.ApplyResources(Me.ConfiguraciónToolStripMenuItem, "ConfiguraciónToolStripMenuItem")
        '
        'AcercaDeToolStripMenuItem1
        '
        Me.AcercaDeToolStripMenuItem1.Name = "AcercaDeToolStripMenuItem1"
        resources.ApplyResources(Me.AcercaDeToolStripMenuItem1, "AcercaDeToolStripMenuItem1")
        '
        'lbOn
        '
        resources.ApplyResources(Me.lbOn, "lbOn")
        Me.lbOn.Name = "lbOn"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.pictIe)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'pictIe
        '
        resources.ApplyResources(Me.pictIe, "pictIe")
        Me.pictIe.BackColor = System.Drawing.Color.Transparent
        Me.pictIe.Image = My.Resources.Resources.Display_p
        Me.pictIe.Name = "pictIe"
        Me.pictIe.TabStop = False
        '
        'btCerrar
        '
        resources.ApplyResources(Me.btCerrar, "btCerrar")
        Me.btCerrar.Image = My.Resources.Resources.Cerrar
        Me.btCerrar.Name = "btCerrar"
        Me.btCerrar.UseVisualStyleBackColor = True
        '
        'pictLogo
        '
        resources.ApplyResources(Me.pictLogo, "pictLogo")
        Me.pictLogo.Image = My.Resources.Resources.Mundo_azul
        Me.pictLogo.Name = "pictLogo"
        Me.pictLogo.TabStop = False
        '
        'btGo
        '
        resources.ApplyResources(Me.btGo, "btGo")
        Me.btGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.btGo.FlatAppearance.BorderSize = 0
        Me.btGo.Image = My.Resources.Resources.Go
        Me.btGo.Name = "btGo"
        Me.btGo.UseVisualStyleBackColor = True
        '
        'btParar
        '
        resources.ApplyResources(Me.btParar, "btParar")
        Me.btParar.Image = My.Resources.Resources.Cruz
        Me.btParar.Name = "btParar"
        Me.btParar.UseVisualStyleBackColor = True
        '
        'btRecargar
        '
        resources.ApplyResources(Me.btRecargar, "btRecargar")
        Me.btRecargar.Image = My.Resources.Resources.Refresh
        Me.btRecargar.Name = "btRecargar"
        Me.btRecargar.UseVisualStyleBackColor = True
        '
        'btStart
        '
        resources.ApplyResources(Me.btStart, "btStart")
        Me.btStart.Image = My.Resources.Resources.Favourites
        Me.btStart.Name = "btStart"
        Me.btStart.UseVisualStyleBackColor = True
        '
        'btForw
        '
        resources.ApplyResources(Me.btForw, "btForw")
        Me.btForw.Image = My.Resources.Resources.Fwd
        Me.btForw.Name = "btForw"
        Me.btForw.UseVisualStyleBackColor = True
        '
        'btBack
        '
        resources.ApplyResources(Me.btBack, "btBack")
        Me.btBack.Image = My.Resources.Resources.Back
        Me.btBack.Name = "btBack"
        Me.btBack.UseVisualStyleBackColor = True
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btCerrar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbOn)
        Me.Controls.Add(Me.pictLogo)
        Me.Controls.Add(Me.cbUrl)
        Me.Controls.Add(Me.btGo)
        Me.Controls.Add(Me.lbUrl)
        Me.Controls.Add(Me.panelWeb)
        Me.Controls.Add(Me.btParar)
        Me.Controls.Add(Me.btRecargar)
        Me.Controls.Add(Me.btStart)
        Me.Controls.Add(Me.btForw)
        Me.Controls.Add(Me.btBack)
        Me.Controls.Add(Me.strpEstado)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.panelWeb.ResumeLayout(False)
        Me.strpEstado.ResumeLayout(False)
        Me.strpEstado.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.pictIe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btBack As System.Windows.Forms.Button
    Friend WithEvents btForw As System.Windows.Forms.Button
    Friend WithEvents btStart As System.Windows.Forms.Button
    Friend WithEvents btParar As System.Windows.Forms.Button
    Friend WithEvents btRecargar As System.Windows.Forms.Button
    Friend WithEvents lbUrl As System.Windows.Forms.Label
    Friend WithEvents cbUrl As System.Windows.Forms.ComboBox
    Friend WithEvents btGo As System.Windows.Forms.Button
    Friend WithEvents panelWeb As System.Windows.Forms.Panel
    Friend WithEvents wbHtml As System.Windows.Forms.WebBrowser
    Friend WithEvents pictLogo As System.Windows.Forms.PictureBox
    Friend WithEvents strpEstado As System.Windows.Forms.StatusStrip
    Friend WithEvents pictIe As System.Windows.Forms.PictureBox
    Friend WithEvents lbEstado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtrásToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdelanteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualizarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetenerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InicioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbOn As System.Windows.Forms.Label
    Friend WithEvents AcercaDeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfiguraciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents HistorialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IrAGoogleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IrAElGuilleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IrARenmerixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VaciarHistorialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btCerrar As System.Windows.Forms.Button
    Friend WithEvents AbrirArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgFile As System.Windows.Forms.OpenFileDialog

End Class
