Imports PowerTextBox

Public Class myTextBoxPropertyEditor
    Inherits PropertyEditorBase

    ''' <summary>
    ''' One TextBox serves every edit, and GetEditControl refills its text each time so no earlier
    ''' value carries over.
    ''' </summary>
    Private WithEvents myTextBox As New TextBox
    Protected Overrides Function GetEditControl(ByVal PropertyName _
                      As String, ByVal CurrentValue As Object) _
                      As System.Windows.Forms.Control

        ' Get the current value of the property as a string
        Dim s As String = If(CurrentValue Is Nothing, "", CurrentValue.ToString)
        myTextBox.BorderStyle = Windows.Forms.BorderStyle.None
        myTextBox.Multiline = True
        ' Enter inserts a new line instead of ending the edit.
        myTextBox.AcceptsReturn = True
        myTextBox.Text = s
        myTextBox.Width = 300
        myTextBox.Height = 300

        ' Set the TextBox's border to None so it blends in with
        '    the cell in the PropertyGrid.
        '
        With myTextBox
            .BorderStyle = System.Windows.Forms.BorderStyle.None
        End With

        ' Return the TextBox as the control to use when the property is
        '   in "Edit" mode.
        Return myTextBox

    End Function


    Protected Overrides Function GetEditedValue(ByVal EditControl _
                            As System.Windows.Forms.Control, ByVal _
                            PropertyName As String, ByVal OldValue As Object) _
                            As Object

        ' The property either has focus and is in "edit" mode or has lost the
        '   focus and is in "display" mode.  Doesn't really matter.  Just
        '   return the current value of the TextBox so the PropertyGrid
        '   can take action with it.
        Return myTextBox.Text
    End Function

End Class
