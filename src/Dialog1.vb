''' <summary>
''' Shows and edits the saved window mode and interface language kept in My.Settings. On load it
''' checks the radio button that matches the stored Ventana value and sets the language box caption
''' from the first two letters of Form1.lengua. Each radio change writes straight to settings, so
''' the value changes before OK or Cancel is pressed. Picking a language updates Form1.lengua and
''' Cultura, asks Form1 to relabel itself, and closes the dialog.
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim vent As String
            Dim lengua As String

            vent = My.Settings.Ventana
            ' Any other stored value leaves both radio buttons in their designed state.
            Select Case vent
                Case "full"
                    rbFull.Checked = True
                Case "full_no"
                    rbFullno.Checked = True
            End Select

            ' For example, "en-US" gives "en" and falls to the English caption; a value shorter
            ' than two characters throws, and the Catch shows the message.
            lengua = Form1.lengua.Substring(0, 2).ToLower

            Select Case lengua
                Case "es"
                    cbIdiomas.Text = "Idiomas disponibles:"
                Case Else
                    cbIdiomas.Text = "Available languages:"
            End Select

        Catch ex As Exception

            MsgBox(ex.Message(), MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, so a switch runs it twice, and each run stores whichever
    ''' button is checked at that moment.
    ''' </summary>
    Private Sub rbFull_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFullno.CheckedChanged, rbFull.CheckedChanged
        Try
            If rbFull.Checked = True Then
                My.Settings.Ventana = "full"
            ElseIf rbFullno.Checked = True Then
                My.Settings.Ventana = "full_no"
            End If

        Catch ex As Exception

            MsgBox(ex.Message(), MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btReg.Click
        Try
            ' If this call throws, the success message is skipped and the error text is shown
            ' instead.
            regClass.manejarReg()

            Dim lengua As String = Form1.lengua.Substring(0, 2).ToLower

            Select Case lengua
                Case "es"
                    MsgBox("Operación completada correctamente.", MsgBoxStyle.Information, "Info")
                Case Else
                    MsgBox("Operation succesfully completed.", MsgBoxStyle.Information, "Info")
            End Select

        Catch ex As Exception

            MsgBox(ex.Message(), MsgBoxStyle.Information, "Error")
        End Try

    End Sub

    Private Sub cbIdiomas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIdiomas.SelectedIndexChanged
        Dim index As Integer
        Dim lengua As String

        index = cbIdiomas.SelectedIndex
        ' Any other index, including -1 for no selection, keeps the current culture.
        Select Case index
            Case 0
                Form1.lengua = "es-ES"
            Case 1
                Form1.lengua = "en-US"
        End Select

        My.Settings.Cultura = Form1.lengua
        Form1.cambiarIdioma()

        lengua = Form1.lengua.Substring(0, 2).ToLower

        Select Case lengua
            Case "es"
                cbIdiomas.Text = "Idiomas disponibles:"
            Case Else
                cbIdiomas.Text = "Available languages:"
        End Select

        Me.Close()
    End Sub
End Class
