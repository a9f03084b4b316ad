Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' PropertyChanged from the setters, job J9. Mono's data binding does not listen to the event,
''' so the tests listen to it themselves. Setting OdrzavanjeCount saves the default config.xml,
''' so these tests share the collection of the other tests that use it.
''' </summary>
<Collection("DefaultLocation")>
Public Class BindingTests

    Private Shared Function RaisedNames(p As PrintOptions, setter As Action) As List(Of String)
        Dim names As New List(Of String)
        Dim handler As PropertyChangedEventHandler = Sub(sender, e) names.Add(e.PropertyName)
        AddHandler p.PropertyChanged, handler
        setter()
        RemoveHandler p.PropertyChanged, handler
        Return names
    End Function

    <Fact>
    Public Sub SettingTheMailPortNotifiesUnderItsName()
        Dim p As New PrintOptions()
        Assert.Equal({"SlanjeMail_Port"}, RaisedNames(p, Sub() p.SlanjeMail_Port = "587"))
    End Sub

    <Fact>
    Public Sub EveryNotifyingSetterUsesItsOwnName()
        Dim p As New PrintOptions()
        Dim wrong As New List(Of String)
        For Each prop As PropertyInfo In GetType(PrintOptions).GetProperties()
            ' IDFirme loads or saves a company's settings; the Margine setters raise their Not
            ' companion's name on purpose.
            If Not prop.CanWrite OrElse prop.Name = "IDFirme" OrElse prop.Name.EndsWith("Margine") Then Continue For
            Dim names As List(Of String) = RaisedNames(p, Sub() prop.SetValue(p, prop.GetValue(p, Nothing), Nothing))
            If names.Any(Function(n) n <> prop.Name) Then wrong.Add(prop.Name & " raises " & String.Join(", ", names))
        Next
        Assert.Empty(wrong)
    End Sub

End Class
