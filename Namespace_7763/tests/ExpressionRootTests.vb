Imports System.Activities
Imports System.Activities.Statements
Imports System.Linq.Expressions
Imports Namespace_7763
Imports UiPath.Core.Activities.Storage
Imports Xunit

Public Class ExpressionRootTests
    ''' <summary>
    ''' The root wraps an empty Sequence, and the tests call only its text lookup and tree-building
    ''' methods.
    ''' </summary>
    Private ReadOnly root As New GetEmailSignature_Expressions(New Sequence())

    ' The locations in scope of the workflow's inner sequence, outermost first.
    Private ReadOnly locations As New List(Of LocationReference) From {
        New Variable(Of String) With {.Name = "out_AutoSigHtml"},
        New Variable(Of String) With {.Name = "____currentDirectory____"},
        New Variable(Of IEnumerable(Of StorageFileInfo)) With {.Name = "SignatureFiles"},
        New Variable(Of String) With {.Name = "HtmlPath"},
        New Variable(Of String) With {.Name = "Directory"},
        New Variable(Of List(Of String)) With {.Name = "ImageAttachments"}}

    <Fact>
    Public Sub MapsATextToItsIdOnlyWhenTheLocationsFitItsScope()
        Dim id As Integer
        ' The text "Directory" of type String, not asked for as a location (False), maps to id 5
        ' with the locations in their listed order.
        Assert.True(root.CanExecuteExpression(GetType(String), "Directory", False, locations, id))
        Assert.Equal(5, id)

        ' A text the root does not know returns False and sets id to -1.
        Assert.False(root.CanExecuteExpression(GetType(String), "Signature", False, locations, id))
        Assert.Equal(-1, id)

        ' Swapping HtmlPath and Directory keeps every name and type but changes the order, and the
        ' lookup then fails. xUnit builds a fresh instance for each test, so this change never
        ' reaches the other test.
        Dim htmlPath = locations(3)
        locations(3) = locations(4)
        locations(4) = htmlPath
        Assert.False(root.CanExecuteExpression(GetType(String), "Directory", False, locations, id))
        Assert.Equal(-1, id)
    End Sub

    <Fact>
    Public Sub BuildsTheTreeOfTheAttachmentPathsExpression()
        Dim tree = DirectCast(root.GetExpressionTreeForExpression(20, locations), LambdaExpression)

        ' The lambda takes no parameters and returns the attachment list.
        Assert.Equal(GetType(Func(Of List(Of String))), tree.Type)
        Dim toList = DirectCast(tree.Body, MethodCallExpression)
        Assert.Equal("ToList", toList.Method.Name)
        Assert.Equal("Select", DirectCast(toList.Arguments(0), MethodCallExpression).Method.Name)
        ' Compiling proves the tree is well formed, not just shaped right.
        Assert.NotNull(tree.Compile())
    End Sub
End Class
