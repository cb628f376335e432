Option Strict On
Option Explicit On
Option Infer Off

Namespace Namespace_7763
Partial Public Class GetEmailSignature_Expressions
    
    Partial Private Class GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly
        
        ''' <summary>
        ''' Tree of id 20, "ImageAttachments.Select(Function(f) Path.GetFullPath(f)).ToList". It must
        ''' compute what __Expr20Get computes. Select and ToList are generic method definitions, so
        ''' they are looked up by name, generic parameter count and open parameter types, then
        ''' closed over String.
        ''' </summary>
        Friend Function __Expr20GetTree() As System.Linq.Expressions.Expression
            ' The single lambda parameter is typed String, the element type of ImageAttachments.
            ' This same ParameterExpression object has to appear both in the GetFullPath call and
            ' in the inner lambda's parameter array. A second Parameter call with the name "f"
            ' would create a different variable, and the lambda would then be rejected as unbound.
            Dim f As System.Linq.Expressions.ParameterExpression = System.Linq.Expressions.Expression.Parameter(GetType(System.String), "f")
            ' Type.MakeGenericMethodParameter(0) stands for the first generic parameter of the
            ' method being looked up. That makes source the open IEnumerable(Of TSource) that
            ' appears in the signatures of both ToList and Select. GetMethod can only match a
            ' generic method definition when the parameter types are given in this open form.
            Dim source As System.Type = GetType(System.Collections.Generic.IEnumerable(Of )).MakeGenericType(System.Type.MakeGenericMethodParameter(0))
            ' Select has two overloads with two generic parameters. The indexed one takes Func(Of
            ' TSource, Integer, TResult), so this two-argument delegate type, together with a
            ' generic count of 2, selects the plain overload.
            Dim selector As System.Type = GetType(System.Func(Of ,)).MakeGenericType(System.Type.MakeGenericMethodParameter(0), System.Type.MakeGenericMethodParameter(1))
            ' The tree is built from the inside out. First the ImageAttachments getter on a
            ' constant of this context, then the lambda f => Path.GetFullPath(f), then Select
            ' closed over (String, String), then ToList closed over String. GetFullPath is matched
            ' as the overload with one String argument.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.List(Of System.String))) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.Generic.List(Of System.String)))(
                System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.Linq.Enumerable).GetMethod("ToList", 1, System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {source}, Nothing).MakeGenericMethod(GetType(System.String)), New System.Linq.Expressions.Expression() {
                    System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.Linq.Enumerable).GetMethod("Select", 2, System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {source, selector}, Nothing).MakeGenericMethod(GetType(System.String), GetType(System.String)), New System.Linq.Expressions.Expression() {
                        System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_ImageAttachments", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)),
                        System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String, System.String))(
                            System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.IO.Path).GetMethod("GetFullPath", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {f}),
                            New System.Linq.Expressions.ParameterExpression() {f})})}),
                New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
    End Class
End Class
End Namespace
