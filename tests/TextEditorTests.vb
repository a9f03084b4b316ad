Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Reflection
Imports System.Windows.Forms.Design

''' <summary>
''' The multi-line text editor in a PropertyGrid, job J10.
''' </summary>
Public Class TextEditorTests

    ''' <summary>
    ''' Holder gives the edit context a real object with a string property, so PropertyDescriptor
    ''' can return an actual descriptor.
    ''' </summary>
    Public Class Holder
        Public Property Napomena As String
    End Class

    ''' <summary>
    ''' The grid's side of an edit: the context of the edited property and the editor service,
    ''' whose drop-down runs what the test gives it while it is open.
    ''' </summary>
    Private Class Grid
        Implements ITypeDescriptorContext, IWindowsFormsEditorService

        Private ReadOnly _holder As New Holder()
        ''' <summary>
        ''' The callback stands in for the user while the drop-down is open and gets the control the
        ''' editor shows.
        ''' </summary>
        Private ReadOnly _whileOpen As Action(Of Control)

        Public Sub New(whileOpen As Action(Of Control))
            _whileOpen = whileOpen
        End Sub

        Public ReadOnly Property Instance As Object Implements ITypeDescriptorContext.Instance
            Get
                Return _holder
            End Get
        End Property

        Public ReadOnly Property PropertyDescriptor As PropertyDescriptor Implements ITypeDescriptorContext.PropertyDescriptor
            Get
                ' The descriptor is looked up by name through TypeDescriptor, the same way a
                ' PropertyGrid finds it.
                Return TypeDescriptor.GetProperties(_holder)("Napomena")
            End Get
        End Property

        Public ReadOnly Property Container As IContainer Implements ITypeDescriptorContext.Container
            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Only the editor service is offered; for any other service type the editor gets Nothing.
        ''' </summary>
        Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
            Return If(serviceType Is GetType(IWindowsFormsEditorService), Me, Nothing)
        End Function

        ''' <summary>
        ''' Running the callback synchronously means the drop-down counts as closed once this
        ''' returns, so EditValue then goes on to read the result.
        ''' </summary>
        Public Sub DropDownControl(control As Control) Implements IWindowsFormsEditorService.DropDownControl
            _whileOpen(control)
        End Sub

        ''' <summary>
        ''' Nothing needs closing, because DropDownControl has already returned by the time the
        ''' editor could call this.
        ''' </summary>
        Public Sub CloseDropDown() Implements IWindowsFormsEditorService.CloseDropDown
        End Sub

        Public Function ShowDialog(dialog As Form) As DialogResult Implements IWindowsFormsEditorService.ShowDialog
            Return DialogResult.None
        End Function

        ''' <summary>
        ''' Returning True lets the edit go ahead.
        ''' </summary>
        Public Function OnComponentChanging() As Boolean Implements ITypeDescriptorContext.OnComponentChanging
            Return True
        End Function

        Public Sub OnComponentChanged() Implements ITypeDescriptorContext.OnComponentChanged
        End Sub
    End Class

    <Fact>
    Public Sub TheDropDownReturnsTheTypedText()
        Dim editor As New myTextBoxPropertyEditor()
        ' The variable is declared before the lambda is built so the lambda can pass the grid to
        ' GetEditStyle while the drop-down is open.
        Dim grid As Grid = Nothing
        Dim styleWhileOpen As UITypeEditorEditStyle
        grid = New Grid(Sub(control)
                            Assert.Equal("staro", control.Text)
                            control.Text = "prvi red" & vbCrLf & "drugi red"
                            styleWhileOpen = editor.GetEditStyle(grid)
                        End Sub)

        ' The fake grid is both the type descriptor context and the service provider from which
        ' the editor takes the drop-down service.
        Dim result As Object = editor.EditValue(grid, grid, "staro")

        Assert.Equal("prvi red" & vbCrLf & "drugi red", result)
        Assert.Equal(UITypeEditorEditStyle.DropDown, styleWhileOpen)
    End Sub

    <Fact>
    Public Sub EscapeKeepsTheOldValue()
        Dim editor As New myTextBoxPropertyEditor()
        ' OnPreviewKeyDown is protected on Control, so reflection is used to feed the Escape key
        ' to the editor's control as a key press would.
        Dim onPreviewKeyDown As MethodInfo = GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim grid As New Grid(Sub(control)
                                 control.Text = "odbaceno"
                                 onPreviewKeyDown.Invoke(control, {New PreviewKeyDownEventArgs(Keys.Escape)})
                             End Sub)

        ' Although the control's text was changed to "odbaceno", Escape makes EditValue return the
        ' value it was given.
        Assert.Equal("staro", editor.EditValue(grid, grid, "staro"))
    End Sub

End Class
