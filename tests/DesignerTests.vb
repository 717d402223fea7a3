Imports Xunit
Imports WindowsApplication1

' The designer code of the main window and of every dialog runs to its end: each resource key it
' asks for is in the form's .resx.
<Collection("UI")>
Public Class DesignerTests

    <Fact>
    Public Sub EveryFormIsBuiltByItsDesignerCode()
        Dim types = GetType(Form2).Assembly.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract)
        Dim built As New Dictionary(Of String, Form)
        For Each t In types
            ' Not disposed: disposing Form2 clears its month boxes, whose handlers then recount the month.
            built(t.Name) = CType(Activator.CreateInstance(t), Form)
        Next
        Assert.True(built.Count >= 16, String.Join(",", built.Keys))
        ' An image list holds as many images as the names the designer gives them.
        Assert.Equal(16, CType(built("Form2"), Form2).ImageList1.Images.Count)
        Assert.Equal(7, CType(built("D_Sprav"), D_Sprav).ImageList1.Images.Count)
    End Sub
End Class
