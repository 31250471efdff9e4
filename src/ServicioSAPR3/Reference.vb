Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace ServicioSAPR3
    
    ''' <summary>
    ''' Holds the outcome of one asynchronous call. Error, Cancelled and UserState come from
    ''' AsyncCompletedEventArgs, and Result reads the first element of the array passed in. Because
    ''' of DebuggerStepThroughAttribute, the debugger steps over these members unless it is set to
    ''' stop inside them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetParametrizacionSelectAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only element 0 is read. The check in Result runs first, so an empty array fails with
        ''' IndexOutOfRangeException and a Nothing array with NullReferenceException only once that
        ''' check has passed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend means only code in this assembly can build these holders. Outside callers only
        ''' receive them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState is handed back unchanged so a shared handler can tell overlapping calls
            ' apart. It must be unique per call if several calls are outstanding at once.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored by reference, not copied. Later writes to it by the creator
            ' change what Result returns.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException when Cancelled is
                ' True. When Error is set, it throws TargetInvocationException with Error as the
                ' InnerException. Check Error and Cancelled in the handler before reading Result.
                ' This call must stay ahead of the indexing, or a failed call would show up as an
                ' index or cast error instead of its own exception.
                Me.RaiseExceptionIfNecessary
                ' Every read returns the same DataSet instance. Rows one handler changes are seen
                ' by any other code that reads Result. If element 0 is not a DataSet, the cast
                ' throws InvalidCastException. A Nothing element comes back as Nothing.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCorreoNotificacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw result array exactly as passed to the constructor. Result reads only index
        ''' 0, so any further elements are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same four arguments as every holder in this namespace, so one creation pattern
        ''' builds any of them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' With exception Nothing and cancelled False, a later Result read passes straight
            ' through to the DataSet in element 0.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference, as in every holder here. Only element 0 is ever read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A failed or cancelled call throws here, so test Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Same DataSet rules as GetParametrizacionSelectAllCompletedEventArgs: one shared
                ' instance, and Nothing passes through.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAlmacenesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: New Object() {"abc", "def"} makes Result return "abc". "def" is stored but
        ''' never read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend scope means handlers outside this assembly only ever receive finished instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error and Cancelled can be read from this point on without touching the results
            ' array, which is why handlers test them before reading Result.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference. An empty or Nothing array fails only when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' CType of a Nothing element yields Nothing, so handlers must allow for Nothing as
                ' well as text. Any non-String element throws InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarAlmacenSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stays attached to this instance for its lifetime, because no member here replaces it
        ''' after construction.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend scope keeps construction inside this assembly. Code outside it gets instances but
        ''' cannot build them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' When both an exception and cancelled True are supplied, Result reports the error,
            ' because RaiseExceptionIfNecessary tests Error before Cancelled.
            MyBase.New(exception, cancelled, userState)
            ' If the creator later swaps element 0, the next Result read sees the new value,
            ' because the array is shared.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Check Error and Cancelled before reading, or this line throws.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing. A value of another type throws
                ' InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBancosSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: with New Object() {} stored here, Result passes its failure check and then
        ''' throws IndexOutOfRangeException at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState may be Nothing. It is only forwarded to the base class and never read by this
        ''' class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class exposes exception as Error without throwing, so a handler can log
            ' Error without reading Result.
            MyBase.New(exception, cancelled, userState)
            ' Stored even when exception is set, but in that case Result never reaches the array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: an exception argument of TimeoutException gives a
                ' TargetInvocationException here, with that TimeoutException as InnerException.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarBancosSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Nothing is accepted at construction. Result then throws NullReferenceException, but only
        ''' after the failure and cancel check passes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Builds a holder whose state is fixed, except through the shared results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: exception Nothing and cancelled True make the later Result read throw
            ' InvalidOperationException.
            MyBase.New(exception, cancelled, userState)
            ' Not copied, so holding this instance keeps the whole array and everything in it
            ' alive.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' No value is cached. Each read repeats this check and, for a failed call, throws
                ' a new exception object every time.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTasaCambioSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 matters to this class. A creator that packs two values here would expose
        ''' only the first through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same signature as the other holders, so this one is told apart only by its type name,
        ''' not by its constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState comes back from UserState unchanged, which lets one handler match this
            ' completion to the call that started it.
            MyBase.New(exception, cancelled, userState)
            ' Result later reads element 0 of this reference and does no length check of its own.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' When Error and Cancelled are both unset, this call returns at once and the
                ' string in element 0 is read.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarTasaCambioSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: New Object() {Nothing} lets the failure check pass, and Result then returns
        ''' Nothing.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception should be Nothing on success. Any non-Nothing value makes every Result read
        ''' throw.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' cancelled True with no exception still blocks Result, so a cancelled call never
            ' yields a string here.
            MyBase.New(exception, cancelled, userState)
            ' The creator keeps its own reference to this array, so both sides see the same
            ' elements.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: a cancelled call surfaces here as InvalidOperationException, while a
                ' failed one surfaces as TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetImmpuestosSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Read-only from outside. The only way to change what Result returns is through the
        ''' creator's reference to this array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Accepts any combination of the four values. Making exception, cancelled and results
        ''' agree is left to the creator.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: two overlapping calls started with states "A" and "B" arrive here with
            ' those same objects, so UserState tells them apart.
            MyBase.New(exception, cancelled, userState)
            ' MyBase.New must be the first statement of a VB constructor, so this assignment
            ' always follows it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A handler that reads Result without first testing Error gets the service failure
                ' wrapped in TargetInvocationException, not as its original type.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarImpuestosSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: New Object() {"ok", Nothing} gives "ok". The Nothing at index 1 causes no error
        ''' because it is never read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No defaults are applied. Each argument is used as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, Cancelled and UserState are set once here and have no setters afterwards.
            MyBase.New(exception, cancelled, userState)
            ' A Nothing argument is stored as Nothing. The resulting NullReferenceException comes
            ' only from Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' To reach the original failure, read InnerException of the
                ' TargetInvocationException raised here.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListaPrecioSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The same array object the creator passed in. No defensive copy is made.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code compiled into this assembly can call this, so every instance comes from there.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: exception Nothing, cancelled False and userState 7 give Error Nothing,
            ' Cancelled False and UserState 7.
            MyBase.New(exception, cancelled, userState)
            ' From here on, Result depends on this array still having at least one element.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Passing this check means the call neither failed nor was cancelled. Only then is
                ' element 0 read.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarListaPrecioSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: after construction with {"first"}, a creator that sets results(0) = "second"
        ''' makes Result return "second".
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction never throws on its own arguments. Every input problem shows up at Result
        ''' instead.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Cancelled reports the flag passed here, and Result's check tests it along with
            ' Error.
            MyBase.New(exception, cancelled, userState)
            ' Shared with the creator, so Result reflects the array's contents when it is read,
            ' not when the holder was built.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Error is tested before Cancelled, so a call that both failed and was cancelled
                ' throws TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetVendedoresSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Used as a single slot. Result looks at index 0 and never checks the array's Length.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The results array comes first and the base-class values follow, in the same order as
        ''' every other holder here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Nothing passed as exception means the call succeeded, as far as this holder can
            ' tell.
            MyBase.New(exception, cancelled, userState)
            ' Keeping the array rather than element 0 defers both the index and the conversion
            ' until Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: exception Nothing, cancelled False and results {"x"} pass here, and
                ' Result returns "x".
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarVendedorSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds Nothing if the creator passed Nothing. Result then fails with
        ''' NullReferenceException after its check.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No other constructor exists, so every instance carries all four values.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A userState of Nothing is allowed and comes back from UserState as Nothing.
            MyBase.New(exception, cancelled, userState)
            ' After this line the instance is complete. No later initialization call is needed
            ' before Result can be read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A Try block that catches TargetInvocationException around Result covers the
                ' failed-call case. A cancelled call throws InvalidOperationException instead.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPlanCuentaSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: results {"abc"} with a success state gives "abc" on every read of Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A holder built with cancelled True ignores whatever results holds, because Result never
        ''' reads it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor keeps exception as it is. It is not wrapped until Result's
            ' check throws.
            MyBase.New(exception, cancelled, userState)
            ' Kept as given. Replacing elements through the creator's reference changes later
            ' reads.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The check uses only state from the base constructor, so it behaves the same
                ' whatever the results array holds.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarPlandeCuentaSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: results Nothing plus an exception gives TargetInvocationException, not
        ''' NullReferenceException, because the check runs first.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built once per completed outcome. Each instance describes one outcome.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing exception and cancelled through unchanged keeps Error and Cancelled equal to
            ' what the creator saw.
            MyBase.New(exception, cancelled, userState)
            ' Assignment only. No element is inspected at construction.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' If this returns normally, Error is Nothing and Cancelled is False.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMonedasSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' An array of Length 0 is accepted here. It fails only when Result indexes it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Holders of this shape differ only in the type Result returns, not in how they are built.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: cancelled True with userState "job1" leaves UserState as "job1", while
            ' Result throws InvalidOperationException.
            MyBase.New(exception, cancelled, userState)
            ' Element 0 is the only one Result reads. The creator decides what goes there.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Catching TargetInvocationException around Result and reading its InnerException
                ' yields the exception passed to the constructor.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarMonedasSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: {"a","b","c"} has Length 3, but Result returns only "a".
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base class. This class keeps only results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A handler can read UserState even for a failed or cancelled call. Only Result
            ' throws.
            MyBase.New(exception, cancelled, userState)
            ' Result reads this field again on each access instead of keeping its own copy of
            ' element 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: exception Nothing and cancelled True stop here with
                ' InvalidOperationException before element 0 is read.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRetencionesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Nothing and a zero-length array both pass construction and fail only when Result is
        ''' read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor does not validate its arguments, so inconsistent combinations are
        ''' accepted as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error is later exposed exactly as passed, so its type is whatever the creator
            ' supplied.
            MyBase.New(exception, cancelled, userState)
            ' The assignment keeps a reference, so this object and its creator share the same
            ' array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' This line is where a failed or cancelled call throws. The index and conversion
                ' below raise their own exceptions.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarRetencionesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: results {Nothing} makes Result return Nothing, so test for Nothing before using
        ''' String members.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Its only job is to record the four values. No work is done on them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' cancelled True makes Cancelled True for handlers and blocks Result even when results
            ' is filled.
            MyBase.New(exception, cancelled, userState)
            ' The stored array outlives the constructor call. Clearing the creator's reference
            ' does not clear this one.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: exception Nothing, cancelled False and results {"done"} pass here, and
                ' Result returns "done".
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetArticulosSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds element 0 for Result, plus any extra elements, which nothing here reads.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor only stores state. Throwing is left to Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: exception Nothing, cancelled False and userState Nothing give a holder
            ' whose UserState is Nothing and whose Result returns element 0.
            MyBase.New(exception, cancelled, userState)
            ' If Nothing is stored here, every Result read for a successful call throws
            ' NullReferenceException.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' For a failed call, the TargetInvocationException thrown here carries the
                ' original exception as InnerException, so inspect that for the real cause.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarArticulosSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only element 0 is read, and its type is never checked here.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Builds the only holder here whose Result is typed Object, yet it is constructed the same
        ''' way as the others.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' When exception is set, a handler sees Error directly and never needs to read the
            ' untyped Result.
            MyBase.New(exception, cancelled, userState)
            ' Because Result returns element 0 without a cast, whatever object the creator put
            ' there reaches the handler as it is.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object
            Get
                ' The same failure and cancel rules apply here even though no cast follows.
                Me.RaiseExceptionIfNecessary
                ' This Result has no cast, so whatever element 0 holds is returned as is. Callers
                ' must test its type themselves before using it.
                Return Me.results(0)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetExistenciaSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a String array, not a single String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Builds the holder whose Result is a String array, so element 0 must hold the whole
        ''' array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: cancelled True makes Result throw InvalidOperationException even when
            ' element 0 holds a String array.
            MyBase.New(exception, cancelled, userState)
            ' Example: results = New Object() {New String() {"a", "b"}} makes Result.Length 2 and
            ' Result(1) "b".
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                ' Reading Result after a failed or cancelled call throws, as in the other holders.
                Me.RaiseExceptionIfNecessary
                ' The whole String array is returned, not a copy. Changing its items changes what
                ' later reads see. A Nothing element is returned as Nothing, and any other type
                ' throws InvalidCastException.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarExistenciaSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 here is converted to String, unlike GetExistenciaSAPR3CompletedEventArgs,
        ''' whose element 0 is a String array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction never checks that the four values agree with each other.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState comes back from UserState as the same reference that was passed here.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference, so later edits to the array by its creator show up in Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: an InvalidOperationException passed as exception comes back here
                ' wrapped in a TargetInvocationException, with that InvalidOperationException
                ' inside.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarExistenciaUbicacionesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: {"x"} yields "x". An array whose element 0 is Nothing yields Nothing.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Shares the single constructor shape of all holders here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' An Error set here makes every Result read throw. It is never cleared.
            MyBase.New(exception, cancelled, userState)
            ' The array is not read until Result, so its contents can still change before then.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' For a successful call this returns without effect, and Result then only does the
                ' index and conversion below.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarExistenciaLotesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' An empty array here passes the check in Result and then throws IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Because it is Friend, code outside this assembly cannot build an instance of this holder
        ''' directly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: exception Nothing and cancelled False give Error Nothing and Cancelled
            ' False, so Result is allowed to read element 0.
            MyBase.New(exception, cancelled, userState)
            ' Nothing is copied, so this instance and the creator point at one array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' If a cancelled call needs its own handling, read Cancelled first. Otherwise this
                ' line turns it into an InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPrecioSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: {"1", "2"} makes Result return "1". Index 1 is never touched.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' All four inputs are stored without change.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' When exception is set, cancelled has no visible effect on Result, because the Error
            ' test comes first.
            MyBase.New(exception, cancelled, userState)
            ' Result reads this field on every access, so a replaced element is picked up on the
            ' next read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: an exception together with cancelled True still gives
                ' TargetInvocationException here.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarPreciosSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' A Nothing stored here surfaces as NullReferenceException at results(0), not at
        ''' construction.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing here checks whether results is filled when exception is Nothing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the completion state. The base class owns Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' This is the only field the class adds.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: exception Nothing and cancelled False pass here, and Result returns
                ' whatever string element 0 holds at that moment.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCodBarrasSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 feeds Result. Length is never checked, so the creator must supply at least one
        ''' element.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the array first, then the three completion values the base class keeps.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing a userState here lets a shared handler route this outcome to the right
            ' caller.
            MyBase.New(exception, cancelled, userState)
            ' The same reference as the creator's array, not a snapshot of it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: cancelled True with exception Nothing throws InvalidOperationException.
                ' Reading Cancelled beforehand avoids the throw.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarBarrasSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Used as one slot. Index 0 holds the string Result returns, and anything beyond it is
        ''' ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Builds a complete holder in one step. Nothing else needs to be called before Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: an IOException passed as exception makes Error that IOException and makes
            ' Result throw TargetInvocationException.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given even when exception is set. In that case it is simply never read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Test Error before Result when the original exception type matters, because this
                ' line wraps it.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSerialesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: Nothing stored here with a success state makes Result throw
        ''' NullReferenceException at results(0).
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor cannot fail on its own arguments. It only assigns them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Cancelled keeps the value passed here for the holder's whole lifetime.
            MyBase.New(exception, cancelled, userState)
            ' Result reads element 0 of this same array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' This runs on each read, so a handler that catches the exception and reads Result
                ' again gets the same kind of exception again.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarSerialesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: results {"r"} read twice returns "r" both times, unless the creator changes
        ''' element 0 in between.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Matches every other holder's constructor, argument for argument.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' exception Nothing with cancelled False is the only combination that lets Result read
            ' the array.
            MyBase.New(exception, cancelled, userState)
            ' A Nothing results array is kept as Nothing.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: a call that failed with an ArgumentException surfaces here as a
                ' TargetInvocationException whose InnerException is that ArgumentException.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarAuditoriaSerialesSAPR3ByDocCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array whose element 0 Result returns as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' All state is set here. The class has no other way to change it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: userState 42 comes back from UserState as 42, whatever the outcome.
            MyBase.New(exception, cancelled, userState)
            ' Kept without copying, so its contents at read time decide Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Cancelled alone is enough to make this throw, even when results is filled.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUnidadesMedidaVentaSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: {"u"} gives "u". {} passes construction but fails at Result with
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same construction pattern as the other holders.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, Cancelled and UserState come from here and never change afterwards.
            MyBase.New(exception, cancelled, userState)
            ' Element 0 of this array is what Result returns after its check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Returns without throwing only when Error is Nothing and Cancelled is False.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarUnidadesMedidaVentaSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 is the result slot. Any other slots are stored but unused.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Does no work beyond recording its four arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: exception Nothing with cancelled True gives Cancelled True, and Result then
            ' throws InvalidOperationException.
            MyBase.New(exception, cancelled, userState)
            ' The array is shared, so the creator and this instance see each other's writes.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' For a failed call, Error holds the original exception, and this line throws it
                ' wrapped in TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUbicacionesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: results {"a"} gives "a". Results Nothing gives NullReferenceException at
        ''' Result, after the check passes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend access limits construction to this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState is passed through untouched and is never inspected here.
            MyBase.New(exception, cancelled, userState)
            ' Assigned after MyBase.New, which a VB constructor must call first.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Example: exception Nothing and cancelled False let this return, and results(0)
                ' is read next.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarUbicacionesSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The stored array whose element 0 Result returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No argument is checked, so an empty or Nothing results array is accepted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: cancelled True together with an exception still reports the exception,
            ' because Error is tested first.
            MyBase.New(exception, cancelled, userState)
            ' Not copied, so later writes by the creator reach Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Each read runs this check again, so a loop that reads Result for a failed call
                ' throws on its first pass.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Insert_ZSD_CLIENTET_T_MaxDbSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Example: {"ok"} makes Result return "ok". A second element would be ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same shape as every other holder's constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' An Error set here turns every Result read into a TargetInvocationException.
            MyBase.New(exception, cancelled, userState)
            ' Only a reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Lets the read continue only when the call neither failed nor was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Same String rules as GetAlmacenesSAPR3CompletedEventArgs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFacturasHDRAIntegrarSAPR3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array whose element 0 is returned as a DataSet, as in
        ''' GetParametrizacionSelectAllCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly builds it, with the same four arguments as the other holders.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: an exception with results {New DataSet()} still makes Result throw, so the
            ' DataSet is never reached.
            MyBase.New(exception, cancelled, userState)
            ' The DataSet inside is not copied either, so the creator, this holder and every
            ' handler share it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws on a failed or cancelled call before the cast runs.
                Me.RaiseExceptionIfNecessary
                ' Returns the shared DataSet instance. Changes to its tables are visible to every
                ' reader of Result.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
End Namespace
