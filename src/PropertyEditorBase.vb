' A base for property-grid editors in which a subclass builds the edit control and reads the new
' value back from it. EditValue takes the editor service from the provider and asks GetEditControl
' for a control. A Form is shown as a modal dialog and any other control as a drop-down.
' Afterwards it returns GetEditedValue unless Escape was pressed while the control was open.
' GetEditStyle uses the same Form test to answer Modal or DropDown. The service is kept in a
' field, so CloseDropDownWindow can close the drop-down from subclass code.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Public MustInherit Class PropertyEditorBase
    Inherits UITypeEditor

    ''' <summary>
    ''' Assigned on each EditValue call and Nothing before the first one, so CloseDropDownWindow
    ''' does nothing until then.
    ''' </summary>
    Protected IEditorService As IWindowsFormsEditorService
    ''' <summary>
    ''' WithEvents makes the Escape handler follow whichever control EditValue stored last; that
    ''' control stays here after editing ends.
    ''' </summary>
    Private WithEvents m_EditControl As Control
    ''' <summary>
    ''' Cleared before each showing and set only by the PreviewKeyDown handler.
    ''' </summary>
    Private m_EscapePressed As Boolean

    Protected Sub New()
    End Sub

    Public Overrides Function GetEditStyle( _
        ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle

        Try
            ' A control already built is only tested for its type: a grid that asks for the style
            ' while the drop-down is open must not have the text being edited refilled.
            Dim ctrl As Control = m_EditControl
            ' Before any edit, a control is built from the current value only so that its type can
            ' be tested.
            If ctrl Is Nothing Then
                ctrl = GetEditControl(context.PropertyDescriptor.Name, _
                               context.PropertyDescriptor.GetValue(context.Instance))
            End If
            If TypeOf (ctrl) Is Form Then
                ' Control is a form, so return Modal
                Return UITypeEditorEditStyle.Modal
            End If
        Catch ex As Exception
        End Try
        ' Reached by any non-Form control and also by any exception while building or testing it.
        Return UITypeEditorEditStyle.DropDown
    End Function

    Public Overrides Function EditValue( _
              ByVal context As ITypeDescriptorContext, _
              ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
        Try
            ' If the context, provider or service is missing, control falls through to the base
            ' EditValue.
            If Not context Is Nothing AndAlso Not provider Is Nothing Then
                IEditorService = _
                    CType(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)

                If Not IEditorService Is Nothing Then
                    Dim PropertyName As String = context.PropertyDescriptor.Name()
                    m_EditControl = GetEditControl(PropertyName, value)
                    If Not m_EditControl Is Nothing Then
                        m_EscapePressed = False
                        If TypeOf (m_EditControl) Is Form Then
                            ' Editor Control is a modal form.
                            IEditorService.ShowDialog(CType(m_EditControl, Form))

                        Else
                            ' Editor Control is a DropDown control. This call will block
                            ' until the DropDown control is closed.
                            IEditorService.DropDownControl(m_EditControl)
                        End If
                        ' Escape discards whatever the control holds and returns the value that
                        ' was passed in.
                        If m_EscapePressed Then
                            Return value
                        Else
                            Return GetEditedValue(m_EditControl, PropertyName, value)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        Return MyBase.EditValue(context, provider, value)
    End Function

    Public Function GetIWindowsFormsEditorService() As System.Windows.Forms.Design.IWindowsFormsEditorService

        Return IEditorService

    End Function

    Public Sub CloseDropDownWindow()
        If (Not IEditorService Is Nothing) Then
            IEditorService.CloseDropDown()
        End If
    End Sub

    Private Sub m_EditControl_PreviewKeyDown( _
        ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles m_EditControl.PreviewKeyDown

        If e.KeyCode = Keys.Escape Then
            m_EscapePressed = True
        End If
    End Sub

    ''' <summary>
    ''' Returning a Form makes the edit modal, any other control makes it a drop-down, and Nothing
    ''' leaves the value to the base EditValue.
    ''' </summary>
    Protected MustOverride Function GetEditControl( _
      ByVal PropertyName As String, ByVal CurrentValue As Object) As Control
    Protected MustOverride Function GetEditedValue( _
          ByVal EditControl As Control, ByVal PropertyName As String, ByVal OldValue As Object) As Object

End Class
