' Stand-in for the host's outside library xPlanToolkit (message dialog), written from the library's calls.
' A small modal form: the message, an icon and the buttons asked for.

Namespace xPlanToolkit.Windows.Form.MessageBox

    Public Class Dialog
        Inherits System.Windows.Forms.Form

        Public Shadows Enum Icon
            Information
            Warning
            [Error]
            Question
        End Enum

        Private ReadOnly pnlButtons As New FlowLayoutPanel With {.FlowDirection = FlowDirection.RightToLeft, .AutoSize = True, .Anchor = AnchorStyles.Right}

        Private Sub New(text As String, caption As String, buttons As MessageBoxButtons, icon As Icon)
            Me.Text = caption
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MinimizeBox = False
            MaximizeBox = False
            ShowInTaskbar = False
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink

            Dim sysIcon As System.Drawing.Icon = SystemIcons.Information
            Select Case icon
                Case Dialog.Icon.Warning : sysIcon = SystemIcons.Warning
                Case Dialog.Icon.Error : sysIcon = SystemIcons.Error
                Case Dialog.Icon.Question : sysIcon = SystemIcons.Question
            End Select
            Dim layout As New TableLayoutPanel With {.AutoSize = True, .ColumnCount = 2, .RowCount = 2, .Padding = New Padding(10)}
            layout.Controls.Add(New PictureBox With {.Image = sysIcon.ToBitmap(), .SizeMode = PictureBoxSizeMode.AutoSize}, 0, 0)
            layout.Controls.Add(New Label With {.Name = "lblText", .Text = text, .AutoSize = True, .MaximumSize = New Size(500, 0), .Margin = New Padding(10, 8, 10, 16)}, 1, 0)
            layout.Controls.Add(pnlButtons, 0, 1)
            layout.SetColumnSpan(pnlButtons, 2)
            Controls.Add(layout)

            If buttons = MessageBoxButtons.YesNo Then
                AcceptButton = AddButton("btnYes", "Sì", DialogResult.Yes)
                CancelButton = AddButton("btnNo", "No", DialogResult.No)
            Else
                AcceptButton = AddButton("btnOK", "OK", DialogResult.OK)
                CancelButton = AcceptButton
            End If
        End Sub

        ' Buttons flow right to left, so they are added in reverse to read left to right.
        Private Function AddButton(name As String, text As String, result As DialogResult) As Button
            Dim btn As New Button With {.Name = name, .Text = text, .DialogResult = result}
            pnlButtons.Controls.Add(btn)
            pnlButtons.Controls.SetChildIndex(btn, 0)
            Return btn
        End Function

        Public Overloads Shared Sub Show(ex As Exception)
            Show(ex.Message, "Errore", MessageBoxButtons.OK, Dialog.Icon.Error)
        End Sub

        Public Overloads Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As Icon) As DialogResult
            Using frm As New Dialog(text, caption, buttons, icon)
                Return frm.ShowDialog()
            End Using
        End Function

    End Class

End Namespace
