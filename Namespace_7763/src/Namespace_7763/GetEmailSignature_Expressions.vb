Option Strict On
Option Explicit On
Option Infer Off

Imports Microsoft.VisualBasic.Activities
Imports System.Activities.Expressions
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System

Namespace Namespace_7763
Partial Public Class GetEmailSignature_Expressions
    Implements System.Activities.XamlIntegration.ICompiledExpressionRoot
    
    ''' <summary>
    ''' Root activity whose expressions this object evaluates. Every cache lookup and location call
    ''' is keyed on it. It is set once in the constructor and never replaced.
    ''' </summary>
    Private rootActivity As System.Activities.Activity
    
    ''' <summary>
    ''' Filled on the first call to the activity-context overload of InvokeExpression, then reused
    ''' for every later id on this instance. It is typed Object because it is only handed back into
    ''' the cache lookups.
    ''' </summary>
    Private dataContextActivities As Object
    
    ''' <summary>
    ''' Passed unchanged into every data-context lookup. Nothing in this class changes it after
    ''' construction.
    ''' </summary>
    Private forImplementation As Boolean = true
    
    ''' <summary>
    ''' A null root is rejected here, before any expression can be evaluated against it.
    ''' </summary>
    Public Sub New(ByVal rootActivity As System.Activities.Activity)
        MyBase.New
        If (rootActivity Is Nothing) Then
            Throw New System.ArgumentNullException("rootActivity")
        End If
        ' Only rootActivity is set here. dataContextActivities stays Nothing until the
        ' activity-context overload of InvokeExpression first runs, and forImplementation keeps
        ' its initializer value. Construction therefore does no lookup and can fail only on a null
        ' root.
        Me.rootActivity = rootActivity
    End Sub
    
    ''' <summary>
    ''' Must agree with the syntax of the texts matched in CanExecuteExpression, which are VB
    ''' throughout: "New List(of string)" and "Function(f) ...".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetLanguage() As String Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetLanguage
        Return "VB"
    End Function
    
    ''' <summary>
    ''' Evaluates an expression id against a running activity. Data contexts come from a cache array
    ''' of 8 slots, one per context type used below: 0 is context 2 read-only, 1 is context 2, 2 is
    ''' context 3, 3 is context 3 read-only, 4 is context 5 read-only, 5 is context 5, 6 is context
    ''' 7 read-only and 7 is context 7. A new context type needs its own slot and a larger count in
    ''' every lookup. If two types shared a slot, the CType casts below would fail. Value ids return
    ''' the computed value. Reference ids (3, 4, 8, 11, 17, 21, 23, 26, 28, 30, 34) return a
    ''' Location built from a getter and setter pair. Any id outside 0 to 34 returns Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' Resolved once per instance, not once per id.
        If (Me.dataContextActivities Is Nothing) Then
            ' The helper is reached through the read-only context 0 type. Every context class
            ' forwards to the same shared CompiledDataContext.GetDataContextActivities with the
            ' same two arguments, so the class named here does not change the result. Both inputs
            ' are fixed once the constructor returns, so one result can serve every id for the
            ' lifetime of this object.
            Me.dataContextActivities = GetEmailSignature_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        ' Ids are tested in ascending order by separate If blocks, and each block returns. At most
        ' one block runs, and an id outside 0 to 34 passes every test and reaches the final Return
        ' Nothing.
        If (expressionId = 0) Then
            ' The count 8 must equal the number of distinct slots used in this method. Every
            ' branch fills its slot only when the slot is empty, so one context of each type is
            ' built for the given activity context and then shared across all ids of that type.
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            ' The entry is filled only when it is empty. A later call with the same activity
            ' context finds the cached context and skips construction, so the locations list
            ' passed to that later call is not used for entry 0. The offset computed on the first
            ' call stays in force for every id that shares the entry.
            If (expressionDataContextsLazy(0) Is Nothing) Then
                ' True makes the new context derive its locations offset from the length of the
                ' locations list.
                expressionDataContextsLazy(0) = New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The CType is a checked cast. It succeeds because entry 0 is filled only with
            ' read-only context 2 instances, here and in ids 1, 2, 32 and 33. The wrapper returns
            ' the constant True of __Expr0Get, which is boxed as Object by the As Object return
            ' type.
            Return CType(expressionDataContextsLazy(0),GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr0Get()
        End If
        ' Id 1 reads the process working directory as a value. It reuses the cached read-only
        ' context in entry 0, but that context only supplies the wrapper call, because the
        ' expression reads no data-context variable.
        If (expressionId = 1) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(0) Is Nothing) Then
                expressionDataContextsLazy(0) = New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The value is read at the moment of this call. Between two evaluations of id 1 it can
            ' change through ids 3 and 34, or through any other code in the process that assigns
            ' Environment.CurrentDirectory.
            Return CType(expressionDataContextsLazy(0),GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr1Get()
        End If
        ' Id 2 computes the content-folder path. It shares entry 0 with ids 0 and 1, so whichever
        ' of these ids runs first for a given activity context supplies the locations list that
        ' fixes the offset of the shared context.
        If (expressionId = 2) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(0) Is Nothing) Then
                expressionDataContextsLazy(0) = New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            ' The combined path is not cached. The type lookup, the FileInfo construction and
            ' Path.Combine all run again on every evaluation of id 2.
            Return CType(expressionDataContextsLazy(0),GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr2Get()
        End If
        ' Id 3 is the writable form of Environment.CurrentDirectory. It needs the non-read-only
        ' context 2, kept in entry 1. That is a separate object from the read-only context in
        ' entry 0, even though both are built from the same locations and activity context.
        If (expressionId = 3) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(1) Is Nothing) Then
                expressionDataContextsLazy(1) = New GetEmailSignature_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            ' Entry 1 is filled only by ids 3 and 34, both with context 2, which is why this cast
            ' succeeds. If a new branch put another type into entry 1, one of these casts would
            ' throw InvalidCastException.
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext2 = CType(expressionDataContextsLazy(1),GetEmailSignature_Expressions_TypedDataContext2)
            ' Writing through this location changes Environment.CurrentDirectory, which is the
            ' working directory of the whole process, not only of this workflow.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr3Get, AddressOf expressionDataContext.ValueType___Expr3Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 4 is the assignment target for SignatureFiles. It takes the writable context 3 from
        ' entry 2, which ids 8, 21 and 23 also use. All four references of the six-location scope
        ' therefore read and write through one context instance per activity context.
        If (expressionId = 4) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(2) Is Nothing) Then
                expressionDataContextsLazy(2) = New GetEmailSignature_Expressions_TypedDataContext3(locations, activityContext, true)
            End If
            ' The AddressOf delegates below capture expressionDataContext. The returned Location
            ' therefore keeps this cached context reachable and sends every read and write through
            ' its ValueType wrappers.
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext3 = CType(expressionDataContextsLazy(2),GetEmailSignature_Expressions_TypedDataContext3)
            ' SignatureFiles is assigned through this location. The getter and setter passed here
            ' must address the same variable, slot 2 of context 3.
            Return expressionDataContext.GetLocation(Of System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo))(AddressOf expressionDataContext.ValueType___Expr4Get, AddressOf expressionDataContext.ValueType___Expr4Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 5 reads Directory as a value. Entry 3 holds the read-only context 3 shared by ids 5,
        ' 6, 7, 9, 20, 22, 24 and 31, the largest group served by one cached instance.
        If (expressionId = 5) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(3) Is Nothing) Then
                expressionDataContextsLazy(3) = New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' Directory is read at slot 4 plus the offset fixed when entry 3 was first filled. The
            ' string held by the variable is returned as it is, Nothing included, with no check
            ' here.
            Return CType(expressionDataContextsLazy(3),GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr5Get()
        End If
        ' Id 6 evaluates the same way as id 5: same cached context, same Directory getter.
        If (expressionId = 6) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(3) Is Nothing) Then
                expressionDataContextsLazy(3) = New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(3),GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr6Get()
        End If
        ' Id 7 creates the empty list for ImageAttachments. It reads no variable, but it is still
        ' routed through entry 3, so it adds no context type and no cache entry.
        If (expressionId = 7) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(3) Is Nothing) Then
                expressionDataContextsLazy(3) = New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' Each call produces a distinct List object, so two evaluations of id 7 never return
            ' the same instance.
            Return CType(expressionDataContextsLazy(3),GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr7Get()
        End If
        ' Id 8 returns a writable Location for ImageAttachments from entry 2. Writing through it
        ' replaces the list the variable holds; the previous list is neither cleared nor extended.
        If (expressionId = 8) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(2) Is Nothing) Then
                expressionDataContextsLazy(2) = New GetEmailSignature_Expressions_TypedDataContext3(locations, activityContext, true)
            End If
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext3 = CType(expressionDataContextsLazy(2),GetEmailSignature_Expressions_TypedDataContext3)
            ' ImageAttachments, slot 5 of context 3, is assigned through this location. Id 21
            ' below returns the same kind of location to the same variable.
            Return expressionDataContext.GetLocation(Of System.Collections.Generic.List(Of System.String))(AddressOf expressionDataContext.ValueType___Expr8Get, AddressOf expressionDataContext.ValueType___Expr8Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 9 exposes SignatureFiles as a non-generic IEnumerable for iteration. Nothing is
        ' written, so the read-only context in entry 3 is enough.
        If (expressionId = 9) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(3) Is Nothing) Then
                expressionDataContextsLazy(3) = New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' The enumerable is returned as the same object the variable holds. It is neither
            ' enumerated nor copied here; enumeration happens in whatever consumes the result.
            Return CType(expressionDataContextsLazy(3),GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr9Get()
        End If
        ' Id 10 runs inside the loop over signature files. The read-only context 5 expects 8
        ' locations ending with item and Filepath. It is cached in entry 4 and serves ids 10, 12
        ' to 16, 18 and 19.
        If (expressionId = 10) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(4) Is Nothing) Then
                expressionDataContextsLazy(4) = New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            ' The Directory variable is combined with the current item's FileFullPath. The
            ' rooted-path and null cases are traced at __Expr10Get.
            Return CType(expressionDataContextsLazy(4),GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr10Get()
        End If
        ' Id 11 is the assignment target for Filepath, so it needs the writable context 5. That
        ' context is cached in entry 5, apart from its read-only twin in entry 4.
        If (expressionId = 11) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(5) Is Nothing) Then
                expressionDataContextsLazy(5) = New GetEmailSignature_Expressions_TypedDataContext5(locations, activityContext, true)
            End If
            ' Entry 5 is filled only by ids 11 and 17, both with context 5. This cast holds as
            ' long as no other branch writes a different type into that entry.
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext5 = CType(expressionDataContextsLazy(5),GetEmailSignature_Expressions_TypedDataContext5)
            ' Filepath lives in slot 7 of context 5. Slot 7 means ImageBase64 in context 7, so the
            ' context type chosen here decides which variable is written.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr11Get, AddressOf expressionDataContext.ValueType___Expr11Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 12 reads the current item's StorageContainerName. Here item is the StorageFileInfo
        ' loop variable at slot 6, declared on context 4 and reached through the read-only twin of
        ' context 5.
        If (expressionId = 12) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(4) Is Nothing) Then
                expressionDataContextsLazy(4) = New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(4),GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr12Get()
        End If
        ' Id 13 reads back Filepath as a value, in the same eight-location scope where id 11
        ' assigns it.
        If (expressionId = 13) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(4) Is Nothing) Then
                expressionDataContextsLazy(4) = New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(4),GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr13Get()
        End If
        ' Id 14 returns item.FileFullPath exactly as stored, without the Directory prefix that id
        ' 10 adds.
        If (expressionId = 14) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(4) Is Nothing) Then
                expressionDataContextsLazy(4) = New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(4),GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr14Get()
        End If
        ' Id 15 is the only Boolean id in the file loop. Its value depends on item alone; Filepath
        ' and Directory are not read.
        If (expressionId = 15) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(4) Is Nothing) Then
                expressionDataContextsLazy(4) = New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(4),GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr15Get()
        End If
        ' Id 16 reads Filepath through the same cached read-only context as ids 13 and 19.
        If (expressionId = 16) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(4) Is Nothing) Then
                expressionDataContextsLazy(4) = New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(4),GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr16Get()
        End If
        ' Id 17 assigns HtmlPath inside the file loop. CanExecuteExpression validates it with
        ' context 5, which requires the 8 locations of that loop. So it is served by the writable
        ' context 5 in entry 5, not by context 3 in entry 2.
        If (expressionId = 17) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(5) Is Nothing) Then
                expressionDataContextsLazy(5) = New GetEmailSignature_Expressions_TypedDataContext5(locations, activityContext, true)
            End If
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext5 = CType(expressionDataContextsLazy(5),GetEmailSignature_Expressions_TypedDataContext5)
            ' HtmlPath is declared on context 3 at slot 3 and is reached here through context 5.
            ' That works because the offset set on context 5 is pushed down to every base level.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr17Get, AddressOf expressionDataContext.ValueType___Expr17Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 18 hands out ImageAttachments as ICollection(Of String) from the read-only context.
        ' Read-only applies to the variable binding only: the list object itself is returned, and
        ' items added through it change that list.
        If (expressionId = 18) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(4) Is Nothing) Then
                expressionDataContextsLazy(4) = New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(4),GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr18Get()
        End If
        ' Id 19 is another Filepath read through entry 4.
        If (expressionId = 19) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(4) Is Nothing) Then
                expressionDataContextsLazy(4) = New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(4),GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).ValueType___Expr19Get()
        End If
        ' Id 20 turns every attachment path into an absolute one. It reads ImageAttachments
        ' through the read-only context 3 in entry 3 and writes nothing.
        If (expressionId = 20) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(3) Is Nothing) Then
                expressionDataContextsLazy(3) = New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' The returned list is new. Storing it through id 21 replaces the variable's list; the
            ' original list object is left as it was.
            Return CType(expressionDataContextsLazy(3),GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr20Get()
        End If
        ' Id 21 is the writable ImageAttachments reference. It reuses entry 2, the same cached
        ' context 3 as ids 4, 8 and 23, so its reads and writes go through the same slot 5
        ' property.
        If (expressionId = 21) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(2) Is Nothing) Then
                expressionDataContextsLazy(2) = New GetEmailSignature_Expressions_TypedDataContext3(locations, activityContext, true)
            End If
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext3 = CType(expressionDataContextsLazy(2),GetEmailSignature_Expressions_TypedDataContext3)
            ' This branch is built like id 8. Only the delegate pair and the id value handed to
            ' GetLocation differ.
            Return expressionDataContext.GetLocation(Of System.Collections.Generic.List(Of System.String))(AddressOf expressionDataContext.ValueType___Expr21Get, AddressOf expressionDataContext.ValueType___Expr21Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 22 serves the text htmlPath, written in lower case. The property it reads is HtmlPath
        ' at slot 3; only the text compared in CanExecuteExpression has the different casing.
        If (expressionId = 22) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(3) Is Nothing) Then
                expressionDataContextsLazy(3) = New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(3),GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr22Get()
        End If
        ' Id 23 is the writable out_AutoSigHtml reference in the scope where only the six outer
        ' variables exist. Id 30 reaches the same variable name in the scope where the image-loop
        ' variables also exist.
        If (expressionId = 23) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(2) Is Nothing) Then
                expressionDataContextsLazy(2) = New GetEmailSignature_Expressions_TypedDataContext3(locations, activityContext, true)
            End If
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext3 = CType(expressionDataContextsLazy(2),GetEmailSignature_Expressions_TypedDataContext3)
            ' out_AutoSigHtml is slot 0, the first variable of every chain, so it can be reached
            ' from context 3 and context 7 alike.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr23Get, AddressOf expressionDataContext.ValueType___Expr23Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 24 gives ImageAttachments as a non-generic IEnumerable for the image loop.
        ' Enumeration only reads the list, so the read-only context in entry 3 serves it.
        If (expressionId = 24) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(3) Is Nothing) Then
                expressionDataContextsLazy(3) = New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(3),GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr24Get()
        End If
        ' Id 25 reads and encodes the current image. The read-only context 7, cached in entry 6,
        ' expects 9 locations: item as String at slot 6, then ImageBase64 and NewSrc.
        If (expressionId = 25) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(6) Is Nothing) Then
                expressionDataContextsLazy(6) = New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locations, activityContext, true)
            End If
            ' The whole Base64 text comes back as one string; its size grows with the file, as
            ' traced at __Expr25Get.
            Return CType(expressionDataContextsLazy(6),GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly).ValueType___Expr25Get()
        End If
        ' Id 26 is the assignment target for ImageBase64. It therefore takes the writable context
        ' 7 from entry 7, which ids 28 and 30 also use.
        If (expressionId = 26) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext7.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(7) Is Nothing) Then
                expressionDataContextsLazy(7) = New GetEmailSignature_Expressions_TypedDataContext7(locations, activityContext, true)
            End If
            ' Entry 7 receives only context 7 instances, from ids 26, 28 and 30, which keeps this
            ' cast valid.
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext7 = CType(expressionDataContextsLazy(7),GetEmailSignature_Expressions_TypedDataContext7)
            ' ImageBase64 is written once per image in the loop over ImageAttachments.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr26Get, AddressOf expressionDataContext.ValueType___Expr26Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 27 builds the data URI from item's extension and the current ImageBase64 value, both
        ' read through entry 6.
        If (expressionId = 27) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(6) Is Nothing) Then
                expressionDataContextsLazy(6) = New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(6),GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly).ValueType___Expr27Get()
        End If
        ' Id 28 is the assignment target for NewSrc, slot 8 of context 7.
        If (expressionId = 28) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext7.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(7) Is Nothing) Then
                expressionDataContextsLazy(7) = New GetEmailSignature_Expressions_TypedDataContext7(locations, activityContext, true)
            End If
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext7 = CType(expressionDataContextsLazy(7),GetEmailSignature_Expressions_TypedDataContext7)
            ' NewSrc holds the data URI built by id 27 before id 29 substitutes it into the HTML.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr28Get, AddressOf expressionDataContext.ValueType___Expr28Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 29 returns the HTML with the current image's file name replaced. It only computes the
        ' new text; out_AutoSigHtml keeps its old value until the Location from id 30 is written.
        If (expressionId = 29) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(6) Is Nothing) Then
                expressionDataContextsLazy(6) = New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locations, activityContext, true)
            End If
            ' out_AutoSigHtml, item and NewSrc are read at the moment of this call, so NewSrc must
            ' already hold the URI built for the same item.
            Return CType(expressionDataContextsLazy(6),GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly).ValueType___Expr29Get()
        End If
        ' Id 30 targets out_AutoSigHtml through the writable context 7 in entry 7, inside the
        ' image loop where item, ImageBase64 and NewSrc are in scope.
        If (expressionId = 30) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext7.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(7) Is Nothing) Then
                expressionDataContextsLazy(7) = New GetEmailSignature_Expressions_TypedDataContext7(locations, activityContext, true)
            End If
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext7 = CType(expressionDataContextsLazy(7),GetEmailSignature_Expressions_TypedDataContext7)
            ' out_AutoSigHtml is written back after every image replacement, so each iteration
            ' works on the result of the previous one.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr30Get, AddressOf expressionDataContext.ValueType___Expr30Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Id 31 reads Directory through entry 3, with the same getter and cached context as ids 5
        ' and 6.
        If (expressionId = 31) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(3) Is Nothing) Then
                expressionDataContextsLazy(3) = New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(3),GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr31Get()
        End If
        ' Id 32 returns the same constant True as id 0, through the same cached context in entry
        ' 0.
        If (expressionId = 32) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(0) Is Nothing) Then
                expressionDataContextsLazy(0) = New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(0),GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr32Get()
        End If
        ' Id 33 reads the ____currentDirectory____ variable at slot 1, a value held by the
        ' workflow. Ids 1, 3 and 34 read the live process directory instead.
        If (expressionId = 33) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(0) Is Nothing) Then
                expressionDataContextsLazy(0) = New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true)
            End If
            Return CType(expressionDataContextsLazy(0),GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly).ValueType___Expr33Get()
        End If
        ' Id 34 repeats id 3 with its own id number and delegate pair, again through the writable
        ' context in entry 1.
        If (expressionId = 34) Then
            Dim expressionDataContextsLazy As System.Activities.XamlIntegration.CompiledDataContext() = GetEmailSignature_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(Me.dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 8)
            If (expressionDataContextsLazy(1) Is Nothing) Then
                expressionDataContextsLazy(1) = New GetEmailSignature_Expressions_TypedDataContext2(locations, activityContext, true)
            End If
            Dim expressionDataContext As GetEmailSignature_Expressions_TypedDataContext2 = CType(expressionDataContextsLazy(1),GetEmailSignature_Expressions_TypedDataContext2)
            ' Same location as id 3. It also changes the process-wide working directory when
            ' written.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr34Get, AddressOf expressionDataContext.ValueType___Expr34Set, expressionId, Me.rootActivity, activityContext)
        End If
        ' Unknown ids fall through to Nothing rather than throwing.
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Overload taking concrete Location objects instead of references plus an activity context. It
    ''' keeps no cache: every call builds a fresh data context, so nothing carries over between
    ''' calls. Id numbers and context types must match the other overload and CanExecuteExpression
    ''' exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location)) As Object Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.InvokeExpression
        ' In this overload each id builds a new context directly from concrete Location objects.
        ' The offset is still Count minus the shared expected count of that context type, and that
        ' count is whatever the most recent Validate on the same type stored.
        If (expressionId = 0) Then
            ' With 2 Locations and a stored count of 2, the offset is 0. Before any Validate on
            ' this type the count is 0, and the offset would be 2.
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr0Get()
        End If
        ' Id 1 reads no variable, so the new context only supplies the wrapper around
        ' Environment.CurrentDirectory.
        If (expressionId = 1) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr1Get()
        End If
        ' Id 2 also builds its context on each call; nothing from it outlives the returned string.
        If (expressionId = 2) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr2Get()
        End If
        ' The context created here is referenced only by the returned Location's delegates. Each
        ' call yields a separate context and a separate Location.
        If (expressionId = 3) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext2(locations, true)
            ' GetLocation here takes only the getter and setter, without the id, root activity and
            ' activity context that the other overload passes.
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr3Get, AddressOf expressionDataContext.ValueType___Expr3Set)
        End If
        ' Id 4 needs the writable context 3 because the Location's setter assigns SignatureFiles
        ' at slot 2.
        If (expressionId = 4) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3(locations, true)
            Return expressionDataContext.GetLocation(Of System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo))(AddressOf expressionDataContext.ValueType___Expr4Get, AddressOf expressionDataContext.ValueType___Expr4Set)
        End If
        ' Ids 5, 6, 7, 9, 20, 22, 24 and 31 use the read-only context 3, as in the other overload,
        ' but each call constructs its own instance.
        If (expressionId = 5) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr5Get()
        End If
        If (expressionId = 6) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr6Get()
        End If
        ' Id 7 ignores the Locations for its result; only the constructor's offset arithmetic
        ' reads their count.
        If (expressionId = 7) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr7Get()
        End If
        ' Id 8 returns a Location over ImageAttachments. Id 21 below does the same with its own
        ' delegate pair.
        If (expressionId = 8) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3(locations, true)
            Return expressionDataContext.GetLocation(Of System.Collections.Generic.List(Of System.String))(AddressOf expressionDataContext.ValueType___Expr8Get, AddressOf expressionDataContext.ValueType___Expr8Set)
        End If
        ' Id 9 returns the SignatureFiles object as IEnumerable, read at slot 2 plus this new
        ' context's offset.
        If (expressionId = 9) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr9Get()
        End If
        ' Id 10 and the other value ids of the file loop use the read-only context 5, whose offset
        ' comes from the count 8 stored by its Validate. With 10 Locations the offset is 2, so
        ' Filepath is read at index 9 and item at index 8.
        If (expressionId = 10) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr10Get()
        End If
        ' Id 11 uses the writable context 5 for the Filepath setter. That class's own shared
        ' count, not the read-only twin's, decides the offset.
        If (expressionId = 11) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5(locations, true)
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr11Get, AddressOf expressionDataContext.ValueType___Expr11Set)
        End If
        ' Id 12 dereferences item directly, so an item of Nothing makes this call throw before
        ' anything is returned.
        If (expressionId = 12) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr12Get()
        End If
        If (expressionId = 13) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr13Get()
        End If
        ' Id 14 and id 10 read the same FileFullPath; only id 10 prefixes it with Directory.
        If (expressionId = 14) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr14Get()
        End If
        ' Id 15 returns a boxed Boolean computed from item's extension.
        If (expressionId = 15) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr15Get()
        End If
        If (expressionId = 16) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr16Get()
        End If
        ' Id 17 again pairs context 5 with the HtmlPath getter and setter inherited from context
        ' 3.
        If (expressionId = 17) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5(locations, true)
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr17Get, AddressOf expressionDataContext.ValueType___Expr17Set)
        End If
        ' Id 18 returns the variable's own list typed as ICollection(Of String), not a copy.
        If (expressionId = 18) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr18Get()
        End If
        If (expressionId = 19) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr19Get()
        End If
        ' Id 20 resolves with GetFullPath against the process working directory at the time of
        ' this call, as in the other overload.
        If (expressionId = 20) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr20Get()
        End If
        ' Id 21 wraps the same ImageAttachments variable as id 8; writing the Location replaces
        ' the list reference.
        If (expressionId = 21) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3(locations, true)
            Return expressionDataContext.GetLocation(Of System.Collections.Generic.List(Of System.String))(AddressOf expressionDataContext.ValueType___Expr21Get, AddressOf expressionDataContext.ValueType___Expr21Set)
        End If
        ' Id 22 returns HtmlPath from slot 3 of a new read-only context 3.
        If (expressionId = 22) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr22Get()
        End If
        ' Id 23 builds the out_AutoSigHtml Location over context 3. Id 30 below builds it over
        ' context 7.
        If (expressionId = 23) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3(locations, true)
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr23Get, AddressOf expressionDataContext.ValueType___Expr23Set)
        End If
        ' Id 24 returns ImageAttachments as IEnumerable for the image loop.
        If (expressionId = 24) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr24Get()
        End If
        ' Ids 25, 27 and 29 use the read-only context 7. Its stored count of 9 places ImageBase64
        ' and NewSrc at the end of the list.
        If (expressionId = 25) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr25Get()
        End If
        ' Ids 26, 28 and 30 use the writable context 7, whose properties have the setters their
        ' Locations need.
        If (expressionId = 26) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext7(locations, true)
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr26Get, AddressOf expressionDataContext.ValueType___Expr26Set)
        End If
        If (expressionId = 27) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr27Get()
        End If
        If (expressionId = 28) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext7(locations, true)
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr28Get, AddressOf expressionDataContext.ValueType___Expr28Set)
        End If
        ' Id 29 reads out_AutoSigHtml, item and NewSrc all from this one new context.
        If (expressionId = 29) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr29Get()
        End If
        If (expressionId = 30) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext7(locations, true)
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr30Get, AddressOf expressionDataContext.ValueType___Expr30Set)
        End If
        If (expressionId = 31) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr31Get()
        End If
        If (expressionId = 32) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr32Get()
        End If
        If (expressionId = 33) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr33Get()
        End If
        ' Id 34 mirrors id 3: a new writable context 2 and a Location whose setter changes the
        ' process working directory.
        If (expressionId = 34) Then
            Dim expressionDataContext As New GetEmailSignature_Expressions_TypedDataContext2(locations, true)
            Return expressionDataContext.GetLocation(Of System.String)(AddressOf expressionDataContext.ValueType___Expr34Get, AddressOf expressionDataContext.ValueType___Expr34Set)
        End If
        ' Unknown ids return Nothing here too.
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Maps expression text, result type and the reference flag to an id. The key is all three
    ''' together: "System.Environment.CurrentDirectory" is a value as id 1 and a reference as id 3.
    ''' Checks run top to bottom and return on the first match, so the order of entries is part of
    ''' the mapping. A textual match still needs Validate to accept the locations list; otherwise
    ''' the next entry is tried. Text is compared with the VB "=" operator under the default binary
    ''' compare. It is therefore an exact, case-sensitive match of the whole text, spacing included.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function CanExecuteExpression(ByVal type As System.Type, ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByRef expressionId As Integer) As Boolean Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.CanExecuteExpression
        ' The flag text resolves to a constant True (see __Expr0Get), so the wrapper always
        ' reports enabled.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.Boolean))) _
                    AndAlso (expressionText = "__AlbeVio.GetEmailSignature__.CompilationFlags.EnableCurrentDirectoryWrapper")) Then
            ' Validate with True counts from the end of the list. It needs at least 2 references
            ' and sets the window to the last two. It checks ____currentDirectory____ at the
            ' second and out_AutoSigHtml at the first, and stores 2 as the expected count that the
            ' read-only context 2 constructor later reads.
            If GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                ' expressionId is written only after Validate succeeds. On a failed Validate the
                ' ByRef value stays as the caller passed it and the search goes on; only the
                ' fallback at the end sets -1.
                expressionId = 0
                Return true
            End If
        End If
        ' Ids 1 and 3 share this text. Here isReference False selects the value form.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 1
                Return true
            End If
        End If
        ' The text must match character for character, including the doubled quotes VB uses inside
        ' a string literal and the "\"C character literal.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(""AlbeVio.GetEmailSignature, AlbeVio"").Assembly.Location).Directory.FullName, ""..\..\content"".Replace(""\""C, System.IO.Path.DirectorySeparatorChar))")) Then
            ' The text must contain the fixed type name and the relative path exactly as written
            ' in the expression.
            If GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 2
                Return true
            End If
        End If
        ' This is the same text as id 1, but isReference True sends it to the Validate of the
        ' writable context 2.
        If ((isReference _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            ' Each context class keeps its own shared expected count. Validating the writable
            ' context 2 sets only that class's count; the read-only chain keeps whatever its own
            ' Validate calls stored.
            If GetEmailSignature_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 3
                Return true
            End If
        End If
        ' SignatureFiles is matched as IEnumerable(Of StorageFileInfo) when assigned (id 4) and as
        ' non-generic IEnumerable when iterated (id 9). Changing the declared type of either use
        ' changes which entry matches.
        If ((isReference _
                    AndAlso (type Is GetType(System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo)))) _
                    AndAlso (expressionText = "SignatureFiles")) Then
            ' Context 3's Validate needs 6 references, with SignatureFiles third in the window. A
            ' request made where only the two outer variables exist fails here. No later entry
            ' accepts SignatureFiles as a reference, so such a request ends at -1.
            If GetEmailSignature_Expressions_TypedDataContext3.Validate(locations, true, 0) Then
                expressionId = 4
                Return true
            End If
        End If
        ' The text Directory is validated through the read-only context 3. If slot 4 of the window
        ' is not a String named Directory, the entries for ids 6 and 31 run the same Validate on
        ' the same list and fail the same way.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Directory")) Then
            If GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 5
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Directory")) Then
            If GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 6
                Return true
            End If
        End If
        ' The lower-case "of" has to stay as written. VB keywords are case-insensitive, but this
        ' comparison is not.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.Collections.Generic.List(Of System.String)))) _
                    AndAlso (expressionText = "New List(of string)")) Then
            ' Id 7 is validated against context 3 although its expression reads no variable. The
            ' list must still end with the six outer variables for this text to map to id 7.
            If GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 7
                Return true
            End If
        End If
        ' ImageAttachments is matched here as a reference with its declared List(Of String) type.
        ' As a value it is matched with other types: ICollection(Of String) for id 18 and
        ' IEnumerable for id 24.
        If ((isReference _
                    AndAlso (type Is GetType(System.Collections.Generic.List(Of System.String)))) _
                    AndAlso (expressionText = "ImageAttachments")) Then
            If GetEmailSignature_Expressions_TypedDataContext3.Validate(locations, true, 0) Then
                expressionId = 8
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.Collections.IEnumerable))) _
                    AndAlso (expressionText = "SignatureFiles")) Then
            ' Id 9 is SignatureFiles as a value typed IEnumerable, the form used for iteration. A
            ' value request typed IEnumerable(Of StorageFileInfo) matches no entry.
            If GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 9
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Path.Combine(Directory, item.FileFullPath)")) Then
            ' Context 5's read-only Validate requires at least 8 references: Filepath last, item
            ' as StorageFileInfo before it, then the six outer variables. Each is checked by name
            ' and exact type at its own position.
            If GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 10
                Return true
            End If
        End If
        If ((isReference _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Filepath")) Then
            ' Filepath as a reference uses the writable context 5's Validate, which stores 8 in
            ' that class's own count.
            If GetEmailSignature_Expressions_TypedDataContext5.Validate(locations, true, 0) Then
                expressionId = 11
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "item.StorageContainerName")) Then
            ' Id 12 is validated against the eight-location scope even though it reads only item,
            ' so Filepath must still be the last entry.
            If GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 12
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Filepath")) Then
            If GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 13
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "item.FileFullPath")) Then
            ' This is item.FileFullPath as a value. Id 10 embeds the same member access inside
            ' Path.Combine; the two texts differ, so they map to different ids.
            If GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 14
                Return true
            End If
        End If
        ' Only the extension ".html", in any casing, selects the template file. See __Expr15Get.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.Boolean))) _
                    AndAlso (expressionText = "path.GetExtension(item.FileFullPath).ToLowerInvariant = "".html""")) Then
            ' The expected text starts with a lower-case path. Only the text check depends on that
            ' casing; the compiled code calls System.IO.Path, which VB resolves whatever the
            ' casing.
            If GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 15
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Filepath")) Then
            If GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 16
                Return true
            End If
        End If
        If ((isReference _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "HtmlPath")) Then
            ' HtmlPath as a reference is matched only here, in the eight-location file-loop scope.
            ' No entry maps a HtmlPath reference in the six-location scope, and the lower-case
            ' htmlPath entry for id 22 is a value.
            If GetEmailSignature_Expressions_TypedDataContext5.Validate(locations, true, 0) Then
                expressionId = 17
                Return true
            End If
        End If
        ' ImageAttachments is matched as ICollection(Of String) here, the form in which file paths
        ' are added to it.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.Collections.Generic.ICollection(Of System.String)))) _
                    AndAlso (expressionText = "ImageAttachments")) Then
            ' This entry is validated in the file-loop scope, where paths are added. The
            ' collection it yields is the variable's own list.
            If GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 18
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Filepath")) Then
            If GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 19
                Return true
            End If
        End If
        ' Id 20 rewrites every attachment path to an absolute one before the images are read.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.Collections.Generic.List(Of System.String)))) _
                    AndAlso (expressionText = "ImageAttachments.Select(Function(f) Path.GetFullPath(f)).ToList")) Then
            ' Id 20's text holds a VB lambda. Its spacing, and the absence of parentheses after
            ' ToList, must stay as written for the match.
            If GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 20
                Return true
            End If
        End If
        If ((isReference _
                    AndAlso (type Is GetType(System.Collections.Generic.List(Of System.String)))) _
                    AndAlso (expressionText = "ImageAttachments")) Then
            If GetEmailSignature_Expressions_TypedDataContext3.Validate(locations, true, 0) Then
                expressionId = 21
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "htmlPath")) Then
            ' A value request for HtmlPath with a capital H finds no entry; only this lower-case
            ' spelling maps to a value read of that variable.
            If GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 22
                Return true
            End If
        End If
        If ((isReference _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "out_AutoSigHtml")) Then
            ' out_AutoSigHtml as a reference in the six-location scope. The writable context 3 is
            ' used because the Location must be able to set the variable.
            If GetEmailSignature_Expressions_TypedDataContext3.Validate(locations, true, 0) Then
                expressionId = 23
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.Collections.IEnumerable))) _
                    AndAlso (expressionText = "ImageAttachments")) Then
            ' ImageAttachments as IEnumerable in the six-location scope is the collection that the
            ' image loop walks.
            If GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 24
                Return true
            End If
        End If
        ' Ids 25 to 30 form the per-image step: read and encode the file, build the data URI,
        ' substitute it into the HTML and write the HTML back.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Convert.ToBase64String(File.ReadAllBytes(item))")) Then
            ' Validated against the nine-location read-only context 7: ImageBase64 at slot 7 and
            ' NewSrc at 8, then context 6 checks item as String at 6 and context 3 checks the
            ' outer variables.
            If GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 25
                Return true
            End If
        End If
        If ((isReference _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "ImageBase64")) Then
            ' ImageBase64 as a reference in the image loop. Context 7's Validate is the only one
            ' that checks this name.
            If GetEmailSignature_Expressions_TypedDataContext7.Validate(locations, true, 0) Then
                expressionId = 26
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = """data:image/""+Path.GetExtension(item).Substring(1)+"";base64, ""+ImageBase64")) Then
            ' The doubled quotes stand for the quotes of the two string literals inside the
            ' expression text, and there are no spaces around the + signs.
            If GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 27
                Return true
            End If
        End If
        If ((isReference _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "NewSrc")) Then
            ' NewSrc as a reference, validated like id 26 against the nine-location writable
            ' context 7.
            If GetEmailSignature_Expressions_TypedDataContext7.Validate(locations, true, 0) Then
                expressionId = 28
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "System.Text.RegularExpressions.Regex.Replace(out_AutoSigHtml, ""(?<![\w.-])""+System.Text.RegularExpressions.Regex.Escape(Path.GetFileName(item)), NewSrc)")) Then
            ' The pattern text is compared as written. Inside a VB string literal the backslash is
            ' an ordinary character, so no escaping affects the match.
            If GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 29
                Return true
            End If
        End If
        If ((isReference _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "out_AutoSigHtml")) Then
            ' This entry has the same text and flag as id 23, so the list decides. In the image
            ' loop the list has 9 entries. Id 23's check uses offset 3 and looks at index 5 for
            ' SignatureFiles, finds ImageAttachments and fails. Matching then reaches this entry,
            ' whose window starts at index 0.
            If GetEmailSignature_Expressions_TypedDataContext7.Validate(locations, true, 0) Then
                expressionId = 30
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "Directory")) Then
            If GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 31
                Return true
            End If
        End If
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.Boolean))) _
                    AndAlso (expressionText = "__AlbeVio.GetEmailSignature__.CompilationFlags.EnableCurrentDirectoryWrapper")) Then
            If GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 32
                Return true
            End If
        End If
        ' Reads the variable that holds a saved working directory. The variable sits in slot 1,
        ' next to out_AutoSigHtml.
        If ((Not (isReference) _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "____currentDirectory____")) Then
            ' The variable name must match exactly, including its leading and trailing runs of
            ' underscores. Validate requires it at slot 1 of the two-entry window.
            If GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0) Then
                expressionId = 33
                Return true
            End If
        End If
        If ((isReference _
                    AndAlso (type Is GetType(System.String))) _
                    AndAlso (expressionText = "System.Environment.CurrentDirectory")) Then
            If GetEmailSignature_Expressions_TypedDataContext2.Validate(locations, true, 0) Then
                expressionId = 34
                Return true
            End If
        End If
        ' On no match the out id is -1 and the result is False. Callers must not use the id in
        ' that case.
        expressionId = -1
        Return false
    End Function
    
    ''' <summary>
    ''' Returns a new empty list for every id, including unknown ones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As System.Collections.Generic.IList(Of System.String) Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetRequiredLocations
        ' The result does not depend on expressionId, and each call returns a new empty list, so a
        ' caller that changes the list affects no later call.
        Return New System.Collections.Generic.List(Of System.String)()
    End Function
    
    ''' <summary>
    ''' Builds the expression-tree form of an id from location references alone, with no running
    ''' activity. Each tree must compute the same result as the matching __ExprNGet method; if one
    ''' is changed without the other, the two forms disagree. Ids not listed return Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference)) As System.Linq.Expressions.Expression Implements System.Activities.XamlIntegration.ICompiledExpressionRoot.GetExpressionTreeForExpression
        ' Contexts here use the single-argument constructor, which never calls SetLocationsOffset.
        ' The offset stays 0 at every level, and no shared expected count is read.
        If (expressionId = 0) Then
            ' The context is created per call. Id 0's tree is a constant lambda with no reference
            ' to the context; trees that read variables hold the context in an
            ' Expression.Constant.
            Return (New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr0GetTree
        End If
        If (expressionId = 1) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr1GetTree
        End If
        If (expressionId = 2) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr2GetTree
        End If
        ' Id 3 yields only a read of CurrentDirectory; the assignment side of the reference has no
        ' tree.
        If (expressionId = 3) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext2(locationReferences)).__Expr3GetTree
        End If
        If (expressionId = 4) Then
            ' The tree for id 4 reads SignatureFiles through this new context instance.
            Return (New GetEmailSignature_Expressions_TypedDataContext3(locationReferences)).__Expr4GetTree
        End If
        If (expressionId = 5) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr5GetTree
        End If
        If (expressionId = 6) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr6GetTree
        End If
        If (expressionId = 7) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr7GetTree
        End If
        If (expressionId = 8) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3(locationReferences)).__Expr8GetTree
        End If
        If (expressionId = 9) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr9GetTree
        End If
        If (expressionId = 10) Then
            ' Id 10's tree looks up the Directory and item getters on the classes that declare
            ' them, not on context 5.
            Return (New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr10GetTree
        End If
        If (expressionId = 11) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5(locationReferences)).__Expr11GetTree
        End If
        If (expressionId = 12) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr12GetTree
        End If
        If (expressionId = 13) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr13GetTree
        End If
        If (expressionId = 14) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr14GetTree
        End If
        If (expressionId = 15) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr15GetTree
        End If
        If (expressionId = 16) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr16GetTree
        End If
        If (expressionId = 17) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5(locationReferences)).__Expr17GetTree
        End If
        If (expressionId = 18) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr18GetTree
        End If
        If (expressionId = 19) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly(locationReferences)).__Expr19GetTree
        End If
        If (expressionId = 20) Then
            ' Id 20's tree comes from __Expr20GetTree, which looks up Select and ToList by
            ' reflection.
            Return (New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr20GetTree
        End If
        If (expressionId = 21) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3(locationReferences)).__Expr21GetTree
        End If
        If (expressionId = 22) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr22GetTree
        End If
        If (expressionId = 23) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3(locationReferences)).__Expr23GetTree
        End If
        If (expressionId = 24) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr24GetTree
        End If
        If (expressionId = 25) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locationReferences)).__Expr25GetTree
        End If
        If (expressionId = 26) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext7(locationReferences)).__Expr26GetTree
        End If
        If (expressionId = 27) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locationReferences)).__Expr27GetTree
        End If
        If (expressionId = 28) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext7(locationReferences)).__Expr28GetTree
        End If
        If (expressionId = 29) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly(locationReferences)).__Expr29GetTree
        End If
        If (expressionId = 30) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext7(locationReferences)).__Expr30GetTree
        End If
        If (expressionId = 31) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly(locationReferences)).__Expr31GetTree
        End If
        If (expressionId = 32) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr32GetTree
        End If
        If (expressionId = 33) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly(locationReferences)).__Expr33GetTree
        End If
        If (expressionId = 34) Then
            Return (New GetEmailSignature_Expressions_TypedDataContext2(locationReferences)).__Expr34GetTree
        End If
        ' Unknown ids give Nothing here too, as in both InvokeExpression overloads.
        Return Nothing
    End Function
    
    ''' <summary>
    ''' Root of the non-read-only context chain. It holds no variables. Slots are relative to the
    ''' locations offset. Context 1 adds out_AutoSigHtml (0). Context 2 adds
    ''' ____currentDirectory____ (1). Context 3 adds SignatureFiles, HtmlPath, Directory and
    ''' ImageAttachments (2 to 5). From context 3 the chain forks. Context 4 adds item as
    ''' StorageFileInfo (6) and context 5 adds Filepath (7). Context 6 adds item as String (6) and
    ''' context 7 adds ImageBase64 and NewSrc (7, 8). Context 8 adds nothing to context 2. Each
    ''' context has a read-only twin with the same slots and no setters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext0
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' Each level keeps its own private copy of the offset. SetLocationsOffset in every
        ''' subclass passes the same value down, so all levels agree.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared by all instances and written only by Validate. The constructor reads whatever
        ''' value the last Validate call stored; before any call it is 0, and the offset then equals
        ''' the full location count.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' With computelocationsOffset True, the offset is locations.Count minus the expected
        ''' count, so this context's variables are the last entries of the list. For example, 10
        ''' locations and an expected count of 6 give an offset of 4, so slot 2 is read from index
        ''' 6.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Derived constructors always reach this with computelocationsOffset False. The branch
            ' below therefore runs only when context 0 itself is constructed.
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the Location form, used by the InvokeExpression overload that has no activity
        ''' context; the offset rule is the same.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext0.expectedLocationsCount))
            End If
        End Sub
        
        ''' <summary>
        ''' No offset is set, so locationsOffset keeps its default of 0.
        ''' GetExpressionTreeForExpression relies on this form.
        ''' </summary>
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Its result is opaque here and is only passed back into
        ''' GetCompiledDataContextCacheHelper.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        ''' <summary>
        ''' compiledDataContextCount sizes the cache array. Every caller in InvokeExpression passes
        ''' 8.
        ''' </summary>
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' End of the offset chain. Derived classes call this last, after storing their own copy.
        ''' </summary>
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            ' Derived classes declare their own SetLocationsOffset with Shadows, so this method is
            ' not overridden. It is reached through the MyBase call at the end of each chain, or
            ' by code that holds a context 0 reference.
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' Last step of every Validate chain. When reached from a derived Validate,
        ''' validateLocationCount is False, so this always returns True and only records an expected
        ''' count of 0.
        ''' </summary>
        Public Shared Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            ' Context 0 declares no variables, so its expected count is 0 whatever list is passed.
            GetEmailSignature_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of context 0 and root of the read-only chain. Same rules, no variables.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext0_ForReadOnly
        Inherits System.Activities.XamlIntegration.CompiledDataContext
        
        ''' <summary>
        ''' This level declares no variable properties, so nothing in this class reads the stored
        ''' offset.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Written only by this class's Validate, and always with 0.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        ''' <summary>
        ''' Derived read-only constructors reach this with False; the most derived class sets the
        ''' offset afterwards.
        ''' </summary>
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Used by InvokeExpression to resolve the data-context activities for the root.
        ''' </summary>
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean) As Object
            Return System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            ' This is identical to the helper on every other context class; InvokeExpression calls
            ' it through several of them.
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        Public Shared Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            ' The read-only root has no variables, so 0 is stored whether or not the count was
            ' checked.
            GetEmailSignature_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return true
        End Function
    End Class
    
    ''' <summary>
    ''' Adds out_AutoSigHtml at slot 0. Its base is constructed with False so the base does not
    ''' compute an offset from its own smaller expected count. This level computes the offset once
    ''' and pushes it down. Every derived context below follows the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext1
        Inherits GetEmailSignature_Expressions_TypedDataContext0
        
        ''' <summary>
        ''' Private fields are not shared between levels. out_AutoSigHtml below reads this copy,
        ''' which only this class's SetLocationsOffset sets.
        ''' </summary>
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Set to 1 by this class's Validate. Before that it is 0, and constructing with
        ''' computelocationsOffset True on a three-entry list would give an offset of 3, one past
        ''' the last index.
        ''' </summary>
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' After Validate stored 1, a two-entry list gives an offset of 1, so
                ' out_AutoSigHtml is read at index 1.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext1.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            ' Tree-building form; the offset stays 0 here and in the base.
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Index 0 plus offset must match the position Validate checks, offset+0. Renaming the
        ''' variable also breaks the name check in Validate and the get_out_AutoSigHtml lookups in
        ''' the expression trees.
        ''' </summary>
        Protected Property out_AutoSigHtml() As System.String
            Get
                Return CType(MyBase.GetVariableValue((0 + Me.locationsOffset)),System.String)
            End Get
            Set
                ' Writes go to the same index the getter reads, so a value set here reads back
                ' through the getter.
                MyBase.SetVariableValue((0 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Shadows, not Overrides. A call made through a base-typed reference reaches only the base
        ''' method, so each constructor calls the version on its own type, which then forwards down
        ''' the chain.
        ''' </summary>
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            ' The value is stored first so that this level's property works, then forwarded.
            ' Without the MyBase call, context 0's copy would keep its default.
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' With validateLocationCount True, the list needs at least 1 entry and offset becomes
        ''' Count - 1. Derived Validate calls pass False with their own offset, so every level
        ''' checks the same window. The name comparison is case-sensitive and the type must be
        ''' exactly String.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 1)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Example: 9 references give an offset of 8, so only index 8 is checked for
                ' out_AutoSigHtml when this type is validated on its own.
                offset = locationReferences.Count - 1
            End If
            ' Stored even when the call came from a derived Validate. A later constructor of this
            ' type reads this value.
            GetEmailSignature_Expressions_TypedDataContext1.expectedLocationsCount = 1
            If ((locationReferences(offset+0).Name <> "out_AutoSigHtml") _
                        OrElse Not (locationReferences(offset+0).Type Is GetType(System.String))) Then
                Return false
            End If
            ' Context 0 is called with False, so it neither counts nor shifts. It only sets its
            ' own count to 0 and returns True.
            Return GetEmailSignature_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of context 1. out_AutoSigHtml has no setter here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext1_ForReadOnly
        Inherits GetEmailSignature_Expressions_TypedDataContext0_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Same rule as context 1, but with this class's own count, which only its own
                ' Validate sets.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' There is no setter, so through this chain slot 0 can be read but not assigned.
        ''' </summary>
        Protected ReadOnly Property out_AutoSigHtml() As System.String
            Get
                Return CType(MyBase.GetVariableValue((0 + Me.locationsOffset)),System.String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 1)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 1
            End If
            ' Kept apart from context 1's count, so validating the writable chain never sets up
            ' this one.
            GetEmailSignature_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 1
            If ((locationReferences(offset+0).Name <> "out_AutoSigHtml") _
                        OrElse Not (locationReferences(offset+0).Type Is GetType(System.String))) Then
                Return false
            End If
            Return GetEmailSignature_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ____currentDirectory____ at slot 1 and hosts the reference ids 3 and 34 to
    ''' Environment.CurrentDirectory. Those ids use no data-context variable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext2
        Inherits GetEmailSignature_Expressions_TypedDataContext1
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' After Validate stored 2, a list of 6 references gives an offset of 4:
                ' ____currentDirectory____ is at index 5 and out_AutoSigHtml at index 4.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext2.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Slot 1 relative to the offset, checked as offset+1 in Validate.
        ''' </summary>
        Protected Property ____currentDirectory____() As System.String
            Get
                Return CType(MyBase.GetVariableValue((1 + Me.locationsOffset)),System.String)
            End Get
            Set
                MyBase.SetVariableValue((1 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' One call here sets three private copies: this class's, then context 1's, then
            ' context 0's.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Reads Environment.CurrentDirectory through its getter, which is looked up by the name
        ''' get_CurrentDirectory.
        ''' </summary>
        Friend Function __Expr3GetTree() As System.Linq.Expressions.Expression
            ' A Nothing instance in Expression.Property marks a static property. The getter is
            ' found by its name, with an empty parameter-type array.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](Nothing, GetType(System.Environment).GetMethod("get_CurrentDirectory", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            ' The lambda goes through the base RewriteExpressionTree, and that result, not _tree
            ' itself, is returned.
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' DebuggerHidden keeps the debugger from stepping into this body.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr3Get() As System.String
            Return System.Environment.CurrentDirectory
        End Function
        
        ''' <summary>
        ''' GetValueTypeValues runs before the expression. Setter wrappers also call
        ''' SetValueTypeValues after writing. InvokeExpression calls only these wrappers, never the
        ''' bare __Expr methods, so this order must be kept.
        ''' </summary>
        Public Function ValueType___Expr3Get() As System.String
            ' The base GetValueTypeValues call runs even though this expression reads no
            ' data-context variable.
            Me.GetValueTypeValues
            Return Me.__Expr3Get
        End Function
        
        ''' <summary>
        ''' Changes the process-wide working directory. Every relative path resolved afterwards in
        ''' the process uses the new value, including the Path.GetFullPath calls of id 20 and the
        ''' File.ReadAllBytes call of id 25.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr3Set(ByVal value As System.String)
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr3Set(ByVal value As System.String)
            Me.GetValueTypeValues
            Me.__Expr3Set(value)
            Me.SetValueTypeValues
        End Sub
        
        Friend Function __Expr34GetTree() As System.Linq.Expressions.Expression
            ' Same tree as id 3, kept under its own id so that GetExpressionTreeForExpression can
            ' return it for 34.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](Nothing, GetType(System.Environment).GetMethod("get_CurrentDirectory", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr34Get() As System.String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr34Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr34Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr34Set(ByVal value As System.String)
            ' Same process-wide effect as __Expr3Set.
            System.Environment.CurrentDirectory = value
        End Sub
        
        Public Sub ValueType___Expr34Set(ByVal value As System.String)
            Me.GetValueTypeValues
            Me.__Expr34Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Checks only slot 1 and then delegates to context 1 with the same offset, which checks
        ''' slot 0. A list with the two names in the other order fails.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Fewer than 2 references cannot hold both outer variables, so the method returns
            ' before any index is read.
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                ' With 5 references the offset is 3. Index 4 must be ____currentDirectory____, and
                ' context 1 then checks index 3 for out_AutoSigHtml.
                offset = locationReferences.Count - 2
            End If
            GetEmailSignature_Expressions_TypedDataContext2.expectedLocationsCount = 2
            If ((locationReferences(offset+1).Name <> "____currentDirectory____") _
                        OrElse Not (locationReferences(offset+1).Type Is GetType(System.String))) Then
                Return false
            End If
            Return GetEmailSignature_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of context 2. Hosts value ids 0, 1, 2, 32 and 33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly
        Inherits GetEmailSignature_Expressions_TypedDataContext1_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property ____currentDirectory____() As System.String
            Get
                Return CType(MyBase.GetVariableValue((1 + Me.locationsOffset)),System.String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr0GetTree() As System.Linq.Expressions.Expression
            ' A constant-only tree: no member of the context is read, so the offset plays no part.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Boolean)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Boolean))(System.Linq.Expressions.Expression.Constant(true, GetType(System.Boolean)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' A constant True, whatever any setting says. Ids 0 and 32 both return it.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr0Get() As System.Boolean
            Return true
        End Function
        
        Public Function ValueType___Expr0Get() As System.Boolean
            Me.GetValueTypeValues
            Return Me.__Expr0Get
        End Function
        
        Friend Function __Expr1GetTree() As System.Linq.Expressions.Expression
            ' Same tree shape as ids 3 and 34 on the writable context 2.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](Nothing, GetType(System.Environment).GetMethod("get_CurrentDirectory", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' Current working directory at the moment of evaluation. It can differ between calls if
        ''' ids 3 or 34 have been written in between.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr1Get() As System.String
            Return System.Environment.CurrentDirectory
        End Function
        
        Public Function ValueType___Expr1Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr1Get
        End Function
        
        ''' <summary>
        ''' Must stay in step with __Expr2Get. Each member is looked up by name string, so a renamed
        ''' method or changed overload makes GetMethod return Nothing.
        ''' </summary>
        Friend Function __Expr2GetTree() As System.Linq.Expressions.Expression
            ' Built from the inside out: Type.GetType on the fixed type name, then get_Assembly,
            ' get_Location, a new FileInfo, get_Directory and get_FullName. Path.Combine joins
            ' that result with the Replace call on the relative part.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(
                System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.IO.Path).GetMethod("Combine", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String), GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                    System.Linq.Expressions.Expression.[Property](
                        System.Linq.Expressions.Expression.[Property](
                            System.Linq.Expressions.Expression.[New](GetType(System.IO.FileInfo).GetConstructor(System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type() {GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                                System.Linq.Expressions.Expression.[Property](
                                    System.Linq.Expressions.Expression.[Property](
                                        System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.Type).GetMethod("GetType", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {System.Linq.Expressions.Expression.Constant("AlbeVio.GetEmailSignature, AlbeVio", GetType(System.String))}),
                                        GetType(System.Type).GetMethod("get_Assembly", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)),
                                    GetType(System.Reflection.Assembly).GetMethod("get_Location", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing))}),
                            GetType(System.IO.FileInfo).GetMethod("get_Directory", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)),
                        GetType(System.IO.FileSystemInfo).GetMethod("get_FullName", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)),
                    System.Linq.Expressions.Expression.[Call](System.Linq.Expressions.Expression.Constant("..\..\content", GetType(System.String)), GetType(System.String).GetMethod("Replace", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type() {GetType(System.Char), GetType(System.Char)}, Nothing), New System.Linq.Expressions.Expression() {
                        System.Linq.Expressions.Expression.Constant("\"C, GetType(System.Char)),
                        System.Linq.Expressions.Expression.Field(Nothing, GetType(System.IO.Path).GetField("DirectorySeparatorChar", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static] Or System.Reflection.BindingFlags.Instance))})}),
                New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' Path to the content folder, two levels above the folder of the assembly that holds the
        ''' GetEmailSignature type. Type.GetType returns Nothing when the type or assembly cannot be
        ''' found, and the following .Assembly then throws NullReferenceException. The Replace turns
        ''' "\" into the platform separator, so the relative part also works where "\" is not a
        ''' separator. Path.Combine does not collapse "..". An assembly in /app/bin/net6.0 gives
        ''' /app/bin/net6.0/../../content.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr2Get() As System.String
            ' DirectCast only widens the DirectoryInfo to its base type FileSystemInfo for the
            ' FullName read; the value is the same as reading FullName on the DirectoryInfo
            ' itself.
            Return System.IO.Path.Combine(DirectCast(New System.IO.FileInfo(System.Type.GetType("AlbeVio.GetEmailSignature, AlbeVio").Assembly.Location).Directory,System.IO.FileSystemInfo).FullName,"..\..\content".Replace(CType("\"C,System.Char),System.IO.Path.DirectorySeparatorChar))
        End Function
        
        Public Function ValueType___Expr2Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr2Get
        End Function
        
        Friend Function __Expr32GetTree() As System.Linq.Expressions.Expression
            ' Same constant tree as id 0.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Boolean)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Boolean))(System.Linq.Expressions.Expression.Constant(true, GetType(System.Boolean)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr32Get() As System.Boolean
            Return true
        End Function
        
        Public Function ValueType___Expr32Get() As System.Boolean
            Me.GetValueTypeValues
            Return Me.__Expr32Get
        End Function
        
        ''' <summary>
        ''' Reads the ____currentDirectory____ variable rather than the process directory. The
        ''' getter is found by its name, get_____currentDirectory____.
        ''' </summary>
        Friend Function __Expr33GetTree() As System.Linq.Expressions.Expression
            ' The Constant holds this context, so the tree reads slot 1 through this instance and
            ' its offset.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly).GetMethod("get_____currentDirectory____", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr33Get() As System.String
            Return Me.____currentDirectory____
        End Function
        
        Public Function ValueType___Expr33Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr33Get
        End Function
        
        ''' <summary>
        ''' Same check as in context 2, against the read-only chain.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 2
            End If
            ' Stored in the read-only field; context 2's writable count is untouched.
            GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 2
            If ((locationReferences(offset+1).Name <> "____currentDirectory____") _
                        OrElse Not (locationReferences(offset+1).Type Is GetType(System.String))) Then
                Return false
            End If
            Return GetEmailSignature_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds SignatureFiles, HtmlPath, Directory and ImageAttachments at slots 2 to 5. Hosts
    ''' reference ids 4, 8, 21 and 23.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext3
        Inherits GetEmailSignature_Expressions_TypedDataContext2
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' After Validate stored 6, a six-reference list gives an offset of 0, so
                ' SignatureFiles is at index 2 and ImageAttachments at index 5.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext3.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Slot 2. The element type StorageFileInfo must match the type checked in Validate and the
        ''' item type of context 4.
        ''' </summary>
        Protected Property SignatureFiles() As System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo)
            Get
                ' The enumerable is returned as held; this getter neither enumerates nor copies
                ' it.
                Return CType(MyBase.GetVariableValue((2 + Me.locationsOffset)),System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo))
            End Get
            Set
                MyBase.SetVariableValue((2 + Me.locationsOffset), value)
            End Set
        End Property
        
        Protected Property HtmlPath() As System.String
            Get
                Return CType(MyBase.GetVariableValue((3 + Me.locationsOffset)),System.String)
            End Get
            Set
                MyBase.SetVariableValue((3 + Me.locationsOffset), value)
            End Set
        End Property
        
        Protected Property Directory() As System.String
            Get
                Return CType(MyBase.GetVariableValue((4 + Me.locationsOffset)),System.String)
            End Get
            Set
                MyBase.SetVariableValue((4 + Me.locationsOffset), value)
            End Set
        End Property
        
        ''' <summary>
        ''' Slot 5. The declared type is List(Of String); Validate rejects any other type, including
        ''' ICollection(Of String).
        ''' </summary>
        Protected Property ImageAttachments() As System.Collections.Generic.List(Of System.String)
            Get
                Return CType(MyBase.GetVariableValue((5 + Me.locationsOffset)),System.Collections.Generic.List(Of System.String))
            End Get
            Set
                MyBase.SetVariableValue((5 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' Forwarded down through context 2, 1 and 0 in turn.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Property getters in the trees are looked up with NonPublic and Instance flags because
        ''' the variables are Protected properties.
        ''' </summary>
        Friend Function __Expr4GetTree() As System.Linq.Expressions.Expression
            ' The Constant is typed as context 3, and the getter is found on context 3 itself,
            ' where SignatureFiles is declared.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo))) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo)))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3)), GetType(GetEmailSignature_Expressions_TypedDataContext3).GetMethod("get_SignatureFiles", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr4Get() As System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo)
            Return Me.SignatureFiles
        End Function
        
        Public Function ValueType___Expr4Get() As System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo)
            Me.GetValueTypeValues
            Return Me.__Expr4Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr4Set(ByVal value As System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo))
            ' Assigns the whole enumerable; nothing is merged with the previous value.
            Me.SignatureFiles = value
        End Sub
        
        Public Sub ValueType___Expr4Set(ByVal value As System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo))
            Me.GetValueTypeValues
            Me.__Expr4Set(value)
            Me.SetValueTypeValues
        End Sub
        
        Friend Function __Expr8GetTree() As System.Linq.Expressions.Expression
            ' The tree covers only the read side of the id 8 reference.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.List(Of System.String))) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.Generic.List(Of System.String)))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3)), GetType(GetEmailSignature_Expressions_TypedDataContext3).GetMethod("get_ImageAttachments", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr8Get() As System.Collections.Generic.List(Of System.String)
            Return Me.ImageAttachments
        End Function
        
        Public Function ValueType___Expr8Get() As System.Collections.Generic.List(Of System.String)
            Me.GetValueTypeValues
            Return Me.__Expr8Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr8Set(ByVal value As System.Collections.Generic.List(Of System.String))
            ' Replaces the list reference; code that holds the previous list keeps it unchanged.
            Me.ImageAttachments = value
        End Sub
        
        Public Sub ValueType___Expr8Set(ByVal value As System.Collections.Generic.List(Of System.String))
            Me.GetValueTypeValues
            Me.__Expr8Set(value)
            Me.SetValueTypeValues
        End Sub
        
        Friend Function __Expr21GetTree() As System.Linq.Expressions.Expression
            ' Same tree as id 8.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.List(Of System.String))) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.Generic.List(Of System.String)))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3)), GetType(GetEmailSignature_Expressions_TypedDataContext3).GetMethod("get_ImageAttachments", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr21Get() As System.Collections.Generic.List(Of System.String)
            Return Me.ImageAttachments
        End Function
        
        Public Function ValueType___Expr21Get() As System.Collections.Generic.List(Of System.String)
            Me.GetValueTypeValues
            Return Me.__Expr21Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr21Set(ByVal value As System.Collections.Generic.List(Of System.String))
            Me.ImageAttachments = value
        End Sub
        
        Public Sub ValueType___Expr21Set(ByVal value As System.Collections.Generic.List(Of System.String))
            Me.GetValueTypeValues
            Me.__Expr21Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' get_out_AutoSigHtml is looked up on context 1, the type that declares it, while the
        ''' instance constant is typed as context 3.
        ''' </summary>
        Friend Function __Expr23GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3)), GetType(GetEmailSignature_Expressions_TypedDataContext1).GetMethod("get_out_AutoSigHtml", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr23Get() As System.String
            ' out_AutoSigHtml is declared on context 1. It is read here at slot 0, using the
            ' offset pushed down from this class.
            Return Me.out_AutoSigHtml
        End Function
        
        Public Function ValueType___Expr23Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr23Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr23Set(ByVal value As System.String)
            Me.out_AutoSigHtml = value
        End Sub
        
        Public Sub ValueType___Expr23Set(ByVal value As System.String)
            Me.GetValueTypeValues
            Me.__Expr23Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' The locations list must end with SignatureFiles, HtmlPath, Directory and
        ''' ImageAttachments, in that order and with these exact types, after the two variables of
        ''' the outer scopes. A reordered or retyped list fails validation here instead of reading
        ''' the wrong slot.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' A count below 6 fails before any index is read.
            If (validateLocationCount AndAlso (locationReferences.Count < 6)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Inside the file loop the list has 7 entries ending with item. Offset 1 puts
                ' HtmlPath at index 3, where SignatureFiles is expected, so context 3 does not
                ' validate there.
                offset = locationReferences.Count - 6
            End If
            GetEmailSignature_Expressions_TypedDataContext3.expectedLocationsCount = 6
            If ((locationReferences(offset+2).Name <> "SignatureFiles") _
                        OrElse Not (locationReferences(offset+2).Type Is GetType(System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo)))) Then
                Return false
            End If
            If ((locationReferences(offset+3).Name <> "HtmlPath") _
                        OrElse Not (locationReferences(offset+3).Type Is GetType(System.String))) Then
                Return false
            End If
            If ((locationReferences(offset+4).Name <> "Directory") _
                        OrElse Not (locationReferences(offset+4).Type Is GetType(System.String))) Then
                Return false
            End If
            If ((locationReferences(offset+5).Name <> "ImageAttachments") _
                        OrElse Not (locationReferences(offset+5).Type Is GetType(System.Collections.Generic.List(Of System.String)))) Then
                Return false
            End If
            ' Context 2 then checks slot 1, and context 1 checks slot 0, both at this same offset.
            Return GetEmailSignature_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Partial Private Class GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly
        Inherits GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly
        
        ''' <summary>
        ''' Read-only twin of context 3, declared Partial. Hosts value ids 5, 6, 7, 9, 20, 22, 24
        ''' and 31.
        ''' </summary>
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property SignatureFiles() As System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo)
            Get
                ' Returns the stored enumerable; id 9 hands out this same object as IEnumerable.
                Return CType(MyBase.GetVariableValue((2 + Me.locationsOffset)),System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo))
            End Get
        End Property
        
        Protected ReadOnly Property HtmlPath() As System.String
            Get
                Return CType(MyBase.GetVariableValue((3 + Me.locationsOffset)),System.String)
            End Get
        End Property
        
        Protected ReadOnly Property Directory() As System.String
            Get
                Return CType(MyBase.GetVariableValue((4 + Me.locationsOffset)),System.String)
            End Get
        End Property
        
        Protected ReadOnly Property ImageAttachments() As System.Collections.Generic.List(Of System.String)
            Get
                Return CType(MyBase.GetVariableValue((5 + Me.locationsOffset)),System.Collections.Generic.List(Of System.String))
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr5GetTree() As System.Linq.Expressions.Expression
            ' Ids 5, 6 and 31 build the same tree over get_Directory.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_Directory", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr5Get() As System.String
            Return Me.Directory
        End Function
        
        Public Function ValueType___Expr5Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr5Get
        End Function
        
        Friend Function __Expr6GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_Directory", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr6Get() As System.String
            Return Me.Directory
        End Function
        
        Public Function ValueType___Expr6Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr6Get
        End Function
        
        Friend Function __Expr7GetTree() As System.Linq.Expressions.Expression
            ' Expression.New with only a type uses the parameterless List constructor, matching
            ' the text New List(of string).
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.List(Of System.String))) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.Generic.List(Of System.String)))(System.Linq.Expressions.Expression.[New](GetType(System.Collections.Generic.List(Of System.String))), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' Returns a new empty list on each evaluation, so paths added in an earlier run do not
        ''' carry over.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr7Get() As System.Collections.Generic.List(Of System.String)
            Return New System.Collections.Generic.List(Of System.String)()
        End Function
        
        Public Function ValueType___Expr7Get() As System.Collections.Generic.List(Of System.String)
            Me.GetValueTypeValues
            Return Me.__Expr7Get
        End Function
        
        ''' <summary>
        ''' Same object as SignatureFiles, exposed as non-generic IEnumerable for the loop over
        ''' files. A Nothing value stays Nothing through the conversion.
        ''' </summary>
        Friend Function __Expr9GetTree() As System.Linq.Expressions.Expression
            ' Expression.Convert to IEnumerable is a reference conversion here; nothing is
            ' enumerated.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.IEnumerable)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.IEnumerable))(System.Linq.Expressions.Expression.Convert(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_SignatureFiles", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), GetType(System.Collections.IEnumerable)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr9Get() As System.Collections.IEnumerable
            Return Me.SignatureFiles
        End Function
        
        Public Function ValueType___Expr9Get() As System.Collections.IEnumerable
            Me.GetValueTypeValues
            Return Me.__Expr9Get
        End Function
        
        ''' <summary>
        ''' Resolves each attachment path against the working directory at the moment of the call
        ''' and returns a new list; the original list is left unchanged. With /work as the working
        ''' directory, "img/logo.png" becomes "/work/img/logo.png". A Nothing list or a Nothing
        ''' entry throws ArgumentNullException. This runs before the images are read, so later
        ''' changes to the working directory do not affect them.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr20Get() As System.Collections.Generic.List(Of System.String)
            ' Select is deferred, but ToList enumerates at once. Every GetFullPath call therefore
            ' happens here, one per entry and in list order, before the method returns.
            Return Me.ImageAttachments.Select(Function(f As System.String) System.IO.Path.GetFullPath(f)).ToList
        End Function
        
        Public Function ValueType___Expr20Get() As System.Collections.Generic.List(Of System.String)
            Me.GetValueTypeValues
            Return Me.__Expr20Get
        End Function
        
        Friend Function __Expr22GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_HtmlPath", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr22Get() As System.String
            ' Reached for the lower-case text htmlPath; VB resolves that name to this HtmlPath
            ' property whatever the casing.
            Return Me.HtmlPath
        End Function
        
        Public Function ValueType___Expr22Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr22Get
        End Function
        
        ''' <summary>
        ''' ImageAttachments exposed as non-generic IEnumerable for the loop over images. In that
        ''' loop item is a String, as in contexts 6 and 7.
        ''' </summary>
        Friend Function __Expr24GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.IEnumerable)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.IEnumerable))(System.Linq.Expressions.Expression.Convert(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_ImageAttachments", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), GetType(System.Collections.IEnumerable)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr24Get() As System.Collections.IEnumerable
            Return Me.ImageAttachments
        End Function
        
        Public Function ValueType___Expr24Get() As System.Collections.IEnumerable
            Me.GetValueTypeValues
            Return Me.__Expr24Get
        End Function
        
        Friend Function __Expr31GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_Directory", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr31Get() As System.String
            Return Me.Directory
        End Function
        
        Public Function ValueType___Expr31Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr31Get
        End Function
        
        ''' <summary>
        ''' Same checks as context 3, against the read-only chain.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 6)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 6
            End If
            GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 6
            If ((locationReferences(offset+2).Name <> "SignatureFiles") _
                        OrElse Not (locationReferences(offset+2).Type Is GetType(System.Collections.Generic.IEnumerable(Of UiPath.Core.Activities.Storage.StorageFileInfo)))) Then
                Return false
            End If
            If ((locationReferences(offset+3).Name <> "HtmlPath") _
                        OrElse Not (locationReferences(offset+3).Type Is GetType(System.String))) Then
                Return false
            End If
            If ((locationReferences(offset+4).Name <> "Directory") _
                        OrElse Not (locationReferences(offset+4).Type Is GetType(System.String))) Then
                Return false
            End If
            If ((locationReferences(offset+5).Name <> "ImageAttachments") _
                        OrElse Not (locationReferences(offset+5).Type Is GetType(System.Collections.Generic.List(Of System.String)))) Then
                Return false
            End If
            Return GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds item at slot 6 as StorageFileInfo, the loop variable over SignatureFiles.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext4
        Inherits GetEmailSignature_Expressions_TypedDataContext3
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' After Validate stored 7, a seven-reference list gives an offset of 0 and puts
                ' item at index 6.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext4.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property item() As UiPath.Core.Activities.Storage.StorageFileInfo
            Get
                ' Returns the StorageFileInfo held by the loop variable. Context 5's expressions
                ' read FileFullPath and StorageContainerName from it.
                Return CType(MyBase.GetVariableValue((6 + Me.locationsOffset)),UiPath.Core.Activities.Storage.StorageFileInfo)
            End Get
            Set
                MyBase.SetVariableValue((6 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Slot 6 must be named item and typed StorageFileInfo. Context 6 uses the same name and
        ''' slot with type String, so the type check is what tells the two loops apart.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                ' Called on its own with 8 references, the offset would be 1 and index 7 would be
                ' checked for item. Context 5 instead calls with False and its own offset.
                offset = locationReferences.Count - 7
            End If
            GetEmailSignature_Expressions_TypedDataContext4.expectedLocationsCount = 7
            If ((locationReferences(offset+6).Name <> "item") _
                        OrElse Not (locationReferences(offset+6).Type Is GetType(UiPath.Core.Activities.Storage.StorageFileInfo))) Then
                Return false
            End If
            ' Context 3 then checks the four outer variables at this offset.
            Return GetEmailSignature_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of context 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly
        Inherits GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property item() As UiPath.Core.Activities.Storage.StorageFileInfo
            Get
                Return CType(MyBase.GetVariableValue((6 + Me.locationsOffset)),UiPath.Core.Activities.Storage.StorageFileInfo)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 7
            End If
            GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly.expectedLocationsCount = 7
            If ((locationReferences(offset+6).Name <> "item") _
                        OrElse Not (locationReferences(offset+6).Type Is GetType(UiPath.Core.Activities.Storage.StorageFileInfo))) Then
                Return false
            End If
            Return GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds Filepath at slot 7. Hosts reference ids 11 and 17.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext5
        Inherits GetEmailSignature_Expressions_TypedDataContext4
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' After Validate stored 8, an eight-reference list gives an offset of 0, so
                ' Filepath is at index 7 and item at index 6.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext5.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property Filepath() As System.String
            Get
                Return CType(MyBase.GetVariableValue((7 + Me.locationsOffset)),System.String)
            End Get
            Set
                MyBase.SetVariableValue((7 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr11GetTree() As System.Linq.Expressions.Expression
            ' The Constant and the getter lookup both use context 5, where Filepath is declared.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5)), GetType(GetEmailSignature_Expressions_TypedDataContext5).GetMethod("get_Filepath", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr11Get() As System.String
            Return Me.Filepath
        End Function
        
        Public Function ValueType___Expr11Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr11Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr11Set(ByVal value As System.String)
            Me.Filepath = value
        End Sub
        
        Public Sub ValueType___Expr11Set(ByVal value As System.String)
            Me.GetValueTypeValues
            Me.__Expr11Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' get_HtmlPath is looked up on context 3, where HtmlPath is declared, while the instance
        ''' constant is typed as context 5.
        ''' </summary>
        Friend Function __Expr17GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5)), GetType(GetEmailSignature_Expressions_TypedDataContext3).GetMethod("get_HtmlPath", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr17Get() As System.String
            ' HtmlPath is inherited from context 3 and read at slot 3, plus the offset set from
            ' this class.
            Return Me.HtmlPath
        End Function
        
        Public Function ValueType___Expr17Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr17Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr17Set(ByVal value As System.String)
            ' Assigns HtmlPath inside the file loop. Id 22 reads the same variable name as a value
            ' in the six-location scope.
            Me.HtmlPath = value
        End Sub
        
        Public Sub ValueType___Expr17Set(ByVal value As System.String)
            Me.GetValueTypeValues
            Me.__Expr17Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Expects 8 locations. Slot 7 must be Filepath, and slots 0 to 6 are checked down the
        ''' chain through context 4.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 8
            End If
            GetEmailSignature_Expressions_TypedDataContext5.expectedLocationsCount = 8
            If ((locationReferences(offset+7).Name <> "Filepath") _
                        OrElse Not (locationReferences(offset+7).Type Is GetType(System.String))) Then
                Return false
            End If
            ' Context 4 then checks slot 6 for item as StorageFileInfo, with the same offset.
            Return GetEmailSignature_Expressions_TypedDataContext4.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of context 5. Hosts value ids 10, 12, 13, 14, 15, 16, 18 and 19.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly
        Inherits GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property Filepath() As System.String
            Get
                Return CType(MyBase.GetVariableValue((7 + Me.locationsOffset)),System.String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr10GetTree() As System.Linq.Expressions.Expression
            ' The Directory getter is looked up on read-only context 3 and the item getter on
            ' read-only context 4, the classes that declare them. FileFullPath is a public
            ' instance property of StorageFileInfo.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(
                System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.IO.Path).GetMethod("Combine", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String), GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                    System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_Directory", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)),
                    System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly).GetMethod("get_item", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), GetType(UiPath.Core.Activities.Storage.StorageFileInfo).GetMethod("get_FileFullPath", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing))}),
                New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' When FileFullPath is rooted, Path.Combine returns it alone. With Directory "/data/sig",
        ''' "/other/a.html" stays "/other/a.html", while "sig/a.html" becomes
        ''' "/data/sig/sig/a.html". A Nothing Directory or FileFullPath throws
        ''' ArgumentNullException.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr10Get() As System.String
            Return System.IO.Path.Combine(Me.Directory,Me.item.FileFullPath)
        End Function
        
        Public Function ValueType___Expr10Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr10Get
        End Function
        
        Friend Function __Expr12GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly).GetMethod("get_item", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), GetType(UiPath.Core.Activities.Storage.StorageFileInfo).GetMethod("get_StorageContainerName", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' Throws NullReferenceException if item is Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr12Get() As System.String
            Return Me.item.StorageContainerName
        End Function
        
        Public Function ValueType___Expr12Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr12Get
        End Function
        
        Friend Function __Expr13GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).GetMethod("get_Filepath", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr13Get() As System.String
            Return Me.Filepath
        End Function
        
        Public Function ValueType___Expr13Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr13Get
        End Function
        
        Friend Function __Expr14GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly).GetMethod("get_item", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), GetType(UiPath.Core.Activities.Storage.StorageFileInfo).GetMethod("get_FileFullPath", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr14Get() As System.String
            ' Throws NullReferenceException when item is Nothing, as id 12 does.
            Return Me.item.FileFullPath
        End Function
        
        Public Function ValueType___Expr14Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr14Get
        End Function
        
        Friend Function __Expr15GetTree() As System.Linq.Expressions.Expression
            ' The VB string = becomes Operators.CompareString(left, right, False) compared with 0.
            ' Any nonzero result, positive or negative, gives False.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Boolean)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Boolean))(
                System.Linq.Expressions.Expression.Equal(
                    System.Linq.Expressions.Expression.[Call](Nothing, GetType(Microsoft.VisualBasic.CompilerServices.Operators).GetMethod("CompareString", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String), GetType(System.String), GetType(System.Boolean)}, Nothing), New System.Linq.Expressions.Expression() {
                        System.Linq.Expressions.Expression.[Call](
                            System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.IO.Path).GetMethod("GetExtension", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                                System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly).GetMethod("get_item", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), GetType(UiPath.Core.Activities.Storage.StorageFileInfo).GetMethod("get_FileFullPath", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing))}),
                            GetType(System.String).GetMethod("ToLowerInvariant", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)),
                        System.Linq.Expressions.Expression.Constant(".html", GetType(System.String)),
                        System.Linq.Expressions.Expression.Constant(false, GetType(System.Boolean))}),
                    System.Linq.Expressions.Expression.Constant(0, GetType(System.Int32)),
                    false,
                    CType(Nothing, System.Reflection.MethodInfo)),
                New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' The extension is lower-cased before the binary compare (the tree passes False as the
        ''' text-compare flag to CompareString): "sig.html" and "sig.HTML" match; "sig.htm" does not.
        ''' A path with no extension gives "" and does not match.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr15Get() As System.Boolean
            ' If item is Nothing, the .FileFullPath read throws first. A FileFullPath of Nothing
            ' gives Nothing from GetExtension, and the ToLowerInvariant call then throws
            ' NullReferenceException.
            Return (System.IO.Path.GetExtension(Me.item.FileFullPath).ToLowerInvariant = ".html")
        End Function
        
        Public Function ValueType___Expr15Get() As System.Boolean
            Me.GetValueTypeValues
            Return Me.__Expr15Get
        End Function
        
        Friend Function __Expr16GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).GetMethod("get_Filepath", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr16Get() As System.String
            Return Me.Filepath
        End Function
        
        Public Function ValueType___Expr16Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr16Get
        End Function
        
        Friend Function __Expr18GetTree() As System.Linq.Expressions.Expression
            ' The Convert to ICollection(Of String) is a reference conversion of the same List
            ' object.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.Collections.Generic.ICollection(Of System.String))) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.Collections.Generic.ICollection(Of System.String)))(System.Linq.Expressions.Expression.Convert(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_ImageAttachments", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), GetType(System.Collections.Generic.ICollection(Of System.String))), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' Returns the same list object as ImageAttachments, typed as ICollection(Of String). Items
        ''' added through it land in the variable's list.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr18Get() As System.Collections.Generic.ICollection(Of System.String)
            Return Me.ImageAttachments
        End Function
        
        Public Function ValueType___Expr18Get() As System.Collections.Generic.ICollection(Of System.String)
            Me.GetValueTypeValues
            Return Me.__Expr18Get
        End Function
        
        Friend Function __Expr19GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly).GetMethod("get_Filepath", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr19Get() As System.String
            Return Me.Filepath
        End Function
        
        Public Function ValueType___Expr19Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr19Get
        End Function
        
        ''' <summary>
        ''' Same checks as context 5, against the read-only chain.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 8)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 8
            End If
            GetEmailSignature_Expressions_TypedDataContext5_ForReadOnly.expectedLocationsCount = 8
            If ((locationReferences(offset+7).Name <> "Filepath") _
                        OrElse Not (locationReferences(offset+7).Type Is GetType(System.String))) Then
                Return false
            End If
            Return GetEmailSignature_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds item at slot 6 as String, the loop variable over ImageAttachments. It forks from
    ''' context 3 alongside context 4 and does not include Filepath.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext6
        Inherits GetEmailSignature_Expressions_TypedDataContext3
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' After Validate stored 7, a seven-reference list gives an offset of 0 and puts
                ' item at index 6, the same position context 4 uses for its own item.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext6.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property item() As System.String
            Get
                Return CType(MyBase.GetVariableValue((6 + Me.locationsOffset)),System.String)
            End Get
            Set
                MyBase.SetVariableValue((6 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Slot 6 must be item typed String. This is what keeps this context from validating
        ''' against the file loop.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 7
            End If
            GetEmailSignature_Expressions_TypedDataContext6.expectedLocationsCount = 7
            If ((locationReferences(offset+6).Name <> "item") _
                        OrElse Not (locationReferences(offset+6).Type Is GetType(System.String))) Then
                Return false
            End If
            ' The outer checks run through context 3, the point where this chain and context 4's
            ' chain split.
            Return GetEmailSignature_Expressions_TypedDataContext3.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of context 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly
        Inherits GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property item() As System.String
            Get
                Return CType(MyBase.GetVariableValue((6 + Me.locationsOffset)),System.String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 7)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 7
            End If
            GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly.expectedLocationsCount = 7
            If ((locationReferences(offset+6).Name <> "item") _
                        OrElse Not (locationReferences(offset+6).Type Is GetType(System.String))) Then
                Return false
            End If
            Return GetEmailSignature_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds ImageBase64 and NewSrc at slots 7 and 8. Slot 7 here is ImageBase64, not Filepath as in
    ''' context 5. The two are separate types with separate cache slots.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext7
        Inherits GetEmailSignature_Expressions_TypedDataContext6
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' After Validate stored 9, a nine-reference list gives an offset of 0: item at 6,
                ' ImageBase64 at 7 and NewSrc at 8.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext7.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected Property ImageBase64() As System.String
            Get
                Return CType(MyBase.GetVariableValue((7 + Me.locationsOffset)),System.String)
            End Get
            Set
                MyBase.SetVariableValue((7 + Me.locationsOffset), value)
            End Set
        End Property
        
        Protected Property NewSrc() As System.String
            Get
                Return CType(MyBase.GetVariableValue((8 + Me.locationsOffset)),System.String)
            End Get
            Set
                MyBase.SetVariableValue((8 + Me.locationsOffset), value)
            End Set
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            ' This chain passes through contexts 6 and 3 down to 0; contexts 4 and 5 are not part
            ' of it.
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr26GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7)), GetType(GetEmailSignature_Expressions_TypedDataContext7).GetMethod("get_ImageBase64", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr26Get() As System.String
            Return Me.ImageBase64
        End Function
        
        Public Function ValueType___Expr26Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr26Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr26Set(ByVal value As System.String)
            Me.ImageBase64 = value
        End Sub
        
        Public Sub ValueType___Expr26Set(ByVal value As System.String)
            Me.GetValueTypeValues
            Me.__Expr26Set(value)
            Me.SetValueTypeValues
        End Sub
        
        Friend Function __Expr28GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7)), GetType(GetEmailSignature_Expressions_TypedDataContext7).GetMethod("get_NewSrc", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr28Get() As System.String
            Return Me.NewSrc
        End Function
        
        Public Function ValueType___Expr28Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr28Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr28Set(ByVal value As System.String)
            Me.NewSrc = value
        End Sub
        
        Public Sub ValueType___Expr28Set(ByVal value As System.String)
            Me.GetValueTypeValues
            Me.__Expr28Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' get_out_AutoSigHtml is looked up on context 1, where it is declared.
        ''' </summary>
        Friend Function __Expr30GetTree() As System.Linq.Expressions.Expression
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7)), GetType(GetEmailSignature_Expressions_TypedDataContext1).GetMethod("get_out_AutoSigHtml", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)), New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr30Get() As System.String
            Return Me.out_AutoSigHtml
        End Function
        
        Public Function ValueType___Expr30Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr30Get
        End Function
        
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr30Set(ByVal value As System.String)
            ' Writes slot 0 through the setter inherited from context 1, at the offset pushed down
            ' from context 7.
            Me.out_AutoSigHtml = value
        End Sub
        
        Public Sub ValueType___Expr30Set(ByVal value As System.String)
            Me.GetValueTypeValues
            Me.__Expr30Set(value)
            Me.SetValueTypeValues
        End Sub
        
        ''' <summary>
        ''' Expects 9 locations, with ImageBase64 then NewSrc as the last two. Slot 6 is checked
        ''' through context 6 as item typed String.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 9
            End If
            GetEmailSignature_Expressions_TypedDataContext7.expectedLocationsCount = 9
            If ((locationReferences(offset+7).Name <> "ImageBase64") _
                        OrElse Not (locationReferences(offset+7).Type Is GetType(System.String))) Then
                Return false
            End If
            If ((locationReferences(offset+8).Name <> "NewSrc") _
                        OrElse Not (locationReferences(offset+8).Type Is GetType(System.String))) Then
                Return false
            End If
            ' Context 6 then checks item as String at slot 6, and context 3 checks the outer
            ' variables, all at this offset.
            Return GetEmailSignature_Expressions_TypedDataContext6.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of context 7. Hosts value ids 25, 27 and 29.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly
        Inherits GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Protected ReadOnly Property ImageBase64() As System.String
            Get
                Return CType(MyBase.GetVariableValue((7 + Me.locationsOffset)),System.String)
            End Get
        End Property
        
        Protected ReadOnly Property NewSrc() As System.String
            Get
                Return CType(MyBase.GetVariableValue((8 + Me.locationsOffset)),System.String)
            End Get
        End Property
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Friend Function __Expr25GetTree() As System.Linq.Expressions.Expression
            ' The item getter is looked up on read-only context 6, which declares it. ReadAllBytes
            ' is matched as the overload with one String argument.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(
                System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.Convert).GetMethod("ToBase64String", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.Byte())}, Nothing), New System.Linq.Expressions.Expression() {
                    System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.IO.File).GetMethod("ReadAllBytes", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                        System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly).GetMethod("get_item", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing))})}),
                New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' A relative item is resolved against the current working directory. The whole file is
        ''' read into memory, and a missing file throws FileNotFoundException. Base64 output is 4
        ''' characters per 3 bytes, rounded up: 3000 bytes give 4000 characters, 3001 bytes give
        ''' 4004.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr25Get() As System.String
            Return System.Convert.ToBase64String(System.IO.File.ReadAllBytes(Me.item))
        End Function
        
        Public Function ValueType___Expr25Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr25Get
        End Function
        
        Friend Function __Expr27GetTree() As System.Linq.Expressions.Expression
            ' The four-argument String.Concat mirrors the four pieces joined by + in __Expr27Get.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(
                System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.String).GetMethod("Concat", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String), GetType(System.String), GetType(System.String), GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                    System.Linq.Expressions.Expression.Constant("data:image/", GetType(System.String)),
                    System.Linq.Expressions.Expression.[Call](
                        System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.IO.Path).GetMethod("GetExtension", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                            System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly).GetMethod("get_item", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing))}),
                        GetType(System.String).GetMethod("Substring", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type() {GetType(System.Int32)}, Nothing),
                        New System.Linq.Expressions.Expression() {System.Linq.Expressions.Expression.Constant(1, GetType(System.Int32))}),
                    System.Linq.Expressions.Expression.Constant(";base64, ", GetType(System.String)),
                    System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly).GetMethod("get_ImageBase64", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing))}),
                New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' The media subtype is the file extension without its dot, with its casing kept.
        ''' "C:\sig\logo.png" gives "data:image/png;base64, " followed by the data, ".jpg" gives
        ''' "image/jpg" and ".PNG" gives "image/PNG". A name without an extension makes GetExtension
        ''' return "", and Substring(1) then throws ArgumentOutOfRangeException.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr27Get() As System.String
            ' VB + between Strings treats a Nothing piece as empty, so a Nothing ImageBase64
            ' leaves the URI ending right after the separator text.
            Return "data:image/" + System.IO.Path.GetExtension(Me.item).Substring(1) + ";base64, " + Me.ImageBase64
        End Function
        
        Public Function ValueType___Expr27Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr27Get
        End Function
        
        Friend Function __Expr29GetTree() As System.Linq.Expressions.Expression
            ' The pattern is the lookbehind text followed by the escaped file name. It is passed
            ' to the static Regex.Replace overload that takes three strings, so no options or
            ' timeout are given.
            Dim _tree As System.Linq.Expressions.Expression(Of System.Func(Of System.String)) = System.Linq.Expressions.Expression.Lambda(Of System.Func(Of System.String))(
                System.Linq.Expressions.Expression.[Call](Nothing,
                    GetType(System.Text.RegularExpressions.Regex).GetMethod("Replace", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String), GetType(System.String), GetType(System.String)}, Nothing),
                    New System.Linq.Expressions.Expression() {
                        System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext1_ForReadOnly).GetMethod("get_out_AutoSigHtml", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing)),
                        System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.String).GetMethod("Concat", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String), GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                            System.Linq.Expressions.Expression.Constant("(?<![\w.-])", GetType(System.String)),
                            System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.Text.RegularExpressions.Regex).GetMethod("Escape", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                                System.Linq.Expressions.Expression.[Call](Nothing, GetType(System.IO.Path).GetMethod("GetFileName", System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.[Static], Nothing, New System.Type() {GetType(System.String)}, Nothing), New System.Linq.Expressions.Expression() {
                                    System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly).GetMethod("get_item", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing))})})}),
                        System.Linq.Expressions.Expression.[Property](System.Linq.Expressions.Expression.Constant(Me, GetType(GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly)), GetType(GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly).GetMethod("get_NewSrc", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, New System.Type(-1) {}, Nothing))}),
                New System.Linq.Expressions.ParameterExpression(-1) {})
            Return MyBase.RewriteExpressionTree(_tree)
        End Function
        
        ''' <summary>
        ''' Replaces the bare file name, not the path, wherever it occurs in the HTML and is not
        ''' preceded by a letter, digit, "_", "." or "-". The match is case-sensitive and does not
        ''' hit the end of a longer name, so "logo.png" is not replaced inside "old_logo.png".
        ''' A Nothing out_AutoSigHtml throws ArgumentNullException.
        ''' </summary>
        <System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr29Get() As System.String
            ' Path.GetFileName drops the folder, so C:\img\logo.png gives logo.png. Regex.Escape
            ' then makes it literal: logo.png becomes logo\.png, and its dot matches only a dot.
            Return System.Text.RegularExpressions.Regex.Replace(Me.out_AutoSigHtml,"(?<![\w.-])" + System.Text.RegularExpressions.Regex.Escape(System.IO.Path.GetFileName(Me.item)),Me.NewSrc)
        End Function
        
        Public Function ValueType___Expr29Get() As System.String
            Me.GetValueTypeValues
            Return Me.__Expr29Get
        End Function
        
        ''' <summary>
        ''' Same checks as context 7, against the read-only chain.
        ''' </summary>
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 9)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 9
            End If
            GetEmailSignature_Expressions_TypedDataContext7_ForReadOnly.expectedLocationsCount = 9
            If ((locationReferences(offset+7).Name <> "ImageBase64") _
                        OrElse Not (locationReferences(offset+7).Type Is GetType(System.String))) Then
                Return false
            End If
            If ((locationReferences(offset+8).Name <> "NewSrc") _
                        OrElse Not (locationReferences(offset+8).Type Is GetType(System.String))) Then
                Return false
            End If
            Return GetEmailSignature_Expressions_TypedDataContext6_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Adds no variables. It expects the same 2 locations as context 2, and its Validate only
    ''' records that count and delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext8
        Inherits GetEmailSignature_Expressions_TypedDataContext2
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' With 2 references and a stored count of 2, the offset is 0, the same window
                ' context 2 uses.
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext8.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext8.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 2
            End If
            GetEmailSignature_Expressions_TypedDataContext8.expectedLocationsCount = 2
            ' Only the count is recorded here; names and types are checked entirely by context 2.
            Return GetEmailSignature_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
    End Class
    
    ''' <summary>
    ''' Read-only twin of context 8, also without variables of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Private Class GetEmailSignature_Expressions_TypedDataContext8_ForReadOnly
        Inherits GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly
        
        Private locationsOffset As Integer
        
        Private Shared expectedLocationsCount As Integer
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal activityContext As System.Activities.ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locations As System.Collections.Generic.IList(Of System.Activities.Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                SetLocationsOffset((locations.Count - GetEmailSignature_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount))
            End If
        End Sub
        
        Public Sub New(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As System.Activities.ActivityContext, ByVal compiledRoot As System.Activities.Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As System.Activities.XamlIntegration.CompiledDataContext()
            Return System.Activities.XamlIntegration.CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        Public Shared Shadows Function Validate(ByVal locationReferences As System.Collections.Generic.IList(Of System.Activities.LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 2)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = locationReferences.Count - 2
            End If
            GetEmailSignature_Expressions_TypedDataContext8_ForReadOnly.expectedLocationsCount = 2
            ' The read-only twin records its own count and leaves every check to read-only context
            ' 2.
            Return GetEmailSignature_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
    End Class
End Class
End Namespace
