Namespace RaldaVio

''' <summary>The start: the main window opens the examples.</summary>
Public Class MainFormTests

    <Fact>
    Public Sub ViewOpensEachExampleByItsListIndexAndNoSelectionOpensNone()
        ' The order matches the indexes of the examples list.
        Dim Expected() As Type = {GetType(DllListForm), GetType(DllZipForm), GetType(DllZipMemForm), GetType(DllUnzipForm),
                                  GetType(DllUnzipMemForm), GetType(DllDeleteForm), GetType(DllRepairForm), GetType(DllConvertForm)}
        Using Main As New MainForm
            Main.Show()
            For Index As Integer = 0 To Expected.Length - 1
                Main.ExamplesListBox.SelectedIndex = Index
                Main.ViewButton.PerformClick()
                ' Every open form other than Main must be exactly the one example just opened.
                Dim Opened() As Form = Application.OpenForms.Cast(Of Form)().Where(Function(Open) Open IsNot Main).ToArray()
                Assert.Equal({Expected(Index)}, Opened.Select(Function(Open) Open.GetType()).ToArray())
                ' Closed so the next index starts with only Main open.
                Opened(0).Close()
            Next
            ' With no selection, View opens nothing.
            Main.ExamplesListBox.SelectedIndex = -1
            Main.ViewButton.PerformClick()
            Assert.Equal({Main}, Application.OpenForms.Cast(Of Form)().ToArray())
        End Using
    End Sub

End Class

End Namespace
