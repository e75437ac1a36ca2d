' Wraps the replies of asynchronous web service calls, and the row-change notifications of the
' Data DataSet, in strongly typed event arguments. Each CompletedEventArgs class receives four
' things through its Friend constructor: the raw results array, the error, the cancel flag and the
' caller's state object. It keeps the array private and exposes its first element through Result,
' but only after RaiseExceptionIfNecessary confirms the call neither failed nor was cancelled. The
' matching CompletedEventHandler delegates fix the signature a subscriber needs. Inside Data, each
' row-change delegate pairs with an EventArgs class holding one typed row and the DataRowAction
' applied to it, so handlers read the row without casting.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_entityupdate
    
    ''' <summary>
    ''' Result arguments for the GetSQLCommand call, whose reply is a single
    ''' LibraryVersionSQLDataTable read from the first slot of the results array.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetSQLCommandCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply values as they were handed to the constructor; only index 0 is read in
        ''' this class, so any further elements are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly, so outside subscribers only
        ''' receive these arguments and never build them. The exception and cancelled values go to
        ''' the base class, which exposes them as Error and Cancelled. userState comes back as
        ''' UserState, letting a caller match a reply to the request that started it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base has to hold the error and cancel state before Result is read, because
            ' RaiseExceptionIfNecessary checks exactly that state.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result on a failed call throws a TargetInvocationException wrapping Error, and
        ''' on a cancelled call an InvalidOperationException. A handler that must not throw should
        ''' check e.Error and e.Cancelled before touching Result.
        ''' </summary>
        Public ReadOnly Property Result() As Data.LibraryVersionSQLDataTable
            Get
                ' Must stay ahead of the index read, so that an error or a cancellation is
                ' reported as such before any element of the array is touched.
                Me.RaiseExceptionIfNecessary
                ' A reference conversion: a Nothing element yields Nothing, an element of another
                ' type raises InvalidCastException, and an empty array raises
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),Data.LibraryVersionSQLDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of the asynchronous GetVellaTix_Version call. Result is the
    ''' string at index 0 of the results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetVellaTix_VersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Follows the same order as the other Result getters: state check first, then index 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting Object to String turns a Nothing element into Nothing, not an empty
                ' string, so a handler comparing the version text should allow for Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result arguments for the CheckLogin call, whose reply is a single Boolean.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors: error and cancel state go to the base class,
        ''' and the reply array is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The conversion runs through the Visual Basic runtime rules. A Nothing element
                ' reads as False, so a handler cannot tell an empty reply from a negative one. A
                ' String element such as "True" is converted to True rather than rejected.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result arguments for the Check call, whose reply is a Q_LibraryVersionDataTable rather than
    ''' the LibraryVersionSQLDataTable used by GetSQLCommand.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Class CheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Data.Q_LibraryVersionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' As in the GetSQLCommand arguments, a table of any other type in slot 0 fails
                ' here with InvalidCastException instead of being converted.
                Return CType(Me.results(0),Data.Q_LibraryVersionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for GetSQLCommand completion. A method attached to the matching event must
    ''' take exactly these two parameters, and because e is already typed, Result needs no cast
    ''' inside the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetSQLCommandCompletedEventHandler(ByVal sender As Object, ByVal e As GetSQLCommandCompletedEventArgs)
    
    ''' <summary>
    ''' Completion handler for GetVellaTix_Version, with the same rule that e.Result throws
    ''' on error or cancel.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetVellaTix_VersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetVellaTix_VersionCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for CheckLogin completion; e.Result gives the Boolean reply once e.Error
    ''' is Nothing and e.Cancelled is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckLoginCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLoginCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for Check completion, delivering the Q_LibraryVersionDataTable reply
    ''' through e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckCompletedEventHandler(ByVal sender As Object, ByVal e As CheckCompletedEventArgs)
    
    Partial Public Class Data
        Inherits System.Data.DataSet
        
        ''' <summary>
        ''' Each delegate in this block gives one table's row events a signature whose e carries
        ''' that table's own row type, so a handler reads columns without casting a plain DataRow.
        ''' </summary>
        Public Delegate Sub ClientRowChangeEventHandler(ByVal sender As Object, ByVal e As ClientRowChangeEvent)
        
        Public Delegate Sub JobRowChangeEventHandler(ByVal sender As Object, ByVal e As JobRowChangeEvent)
        
        Public Delegate Sub LibraryRowChangeEventHandler(ByVal sender As Object, ByVal e As LibraryRowChangeEvent)
        
        Public Delegate Sub LibraryClientRowChangeEventHandler(ByVal sender As Object, ByVal e As LibraryClientRowChangeEvent)
        
        Public Delegate Sub LibraryVersionRowChangeEventHandler(ByVal sender As Object, ByVal e As LibraryVersionRowChangeEvent)
        
        Public Delegate Sub LibraryVersionSQLRowChangeEventHandler(ByVal sender As Object, ByVal e As LibraryVersionSQLRowChangeEvent)
        
        Public Delegate Sub LicenzyAttivationsRowChangeEventHandler(ByVal sender As Object, ByVal e As LicenzyAttivationsRowChangeEvent)
        
        Public Delegate Sub LicenzyRowChangeEventHandler(ByVal sender As Object, ByVal e As LicenzyRowChangeEvent)
        
        Public Delegate Sub OptionsRowChangeEventHandler(ByVal sender As Object, ByVal e As OptionsRowChangeEvent)
        
        Public Delegate Sub Q_LibraryVersionRowChangeEventHandler(ByVal sender As Object, ByVal e As Q_LibraryVersionRowChangeEvent)
        
        Public Delegate Sub Q_LibraryVersionLastRowChangeEventHandler(ByVal sender As Object, ByVal e As Q_LibraryVersionLastRowChangeEvent)
        
        Public Delegate Sub LibraryDownloadRowChangeEventHandler(ByVal sender As Object, ByVal e As LibraryDownloadRowChangeEvent)
        
        Public Delegate Sub Q_LibraryDownloadRowChangeEventHandler(ByVal sender As Object, ByVal e As Q_LibraryDownloadRowChangeEvent)
        
        ''' <summary>
        ''' Completes the set of row-change signatures; each delegate follows the same pattern of a
        ''' sender plus an args object built for one row and one action.
        ''' </summary>
        Public Delegate Sub UnderConstructionRowChangeEventHandler(ByVal sender As Object, ByVal e As UnderConstructionRowChangeEvent)
        
        Partial Public Class ClientRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' The row and action are set once here and exposed below through read-only properties,
            ''' so a handler sees the values the event was raised with.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ClientRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            ''' <summary>
            ''' The row that changed, typed as ClientRow so a handler can read its columns directly.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ClientRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            ''' <summary>
            ''' Tells a handler what happened to the row, for example Add, Change, Delete or Commit,
            ''' so one handler can branch on the kind of change.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Arguments for Library row events, pairing a LibraryRow with the action applied to it.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class LibraryRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' Assigned only by the constructor below; nothing in this class reassigns it
            ''' afterwards.
            ''' </summary>
            Private eventRow As LibraryRow
            
            ''' <summary>
            ''' Kept alongside the row so a handler can tell an added row from a changed or deleted
            ''' one.
            ''' </summary>
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' No argument is checked: a Nothing row is accepted and later returned as Nothing by
            ''' Row, so handlers that dereference Row rely on the caller passing a real row.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As LibraryRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As LibraryRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Arguments for LibraryClient row events, with the same row-plus-action shape as the
        ''' Library version.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class LibraryClientRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As LibraryClientRow
            
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Both values are stored without validation, so any DataRowAction value, including one
            ''' the handler does not expect, reaches Action unchanged.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As LibraryClientRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As LibraryClientRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Arguments for LibraryVersion row events, carrying a LibraryVersionRow and its action.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class LibraryVersionRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As LibraryVersionRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As LibraryVersionRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            ''' <summary>
            ''' Returns the same row object passed to the constructor, so changes a handler makes
            ''' through it act on that row itself.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As LibraryVersionRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Arguments for LibraryVersionSQL row events, carrying a LibraryVersionSQLRow and its
        ''' action.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class LibraryVersionSQLRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As LibraryVersionSQLRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As LibraryVersionSQLRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As LibraryVersionSQLRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Arguments for Q_LibraryVersion row events, carrying a Q_LibraryVersionRow and its
        ''' action.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class Q_LibraryVersionRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As Q_LibraryVersionRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As Q_LibraryVersionRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As Q_LibraryVersionRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Arguments for Q_LibraryVersionLast row events; apart from the row type it is identical
        ''' to the classes above.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class Q_LibraryVersionLastRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As Q_LibraryVersionLastRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As Q_LibraryVersionLastRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As Q_LibraryVersionLastRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Arguments for LibraryDownload row events, carrying a LibraryDownloadRow and its action.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class LibraryDownloadRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As LibraryDownloadRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As LibraryDownloadRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As LibraryDownloadRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Arguments for Q_LibraryDownload row events, the last row-change class in Data; like the
        ''' others, Row and Action are fixed when it is constructed.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class Q_LibraryDownloadRowChangeEvent
            Inherits System.EventArgs
            
            Private eventRow As Q_LibraryDownloadRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As Q_LibraryDownloadRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As Q_LibraryDownloadRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            ''' <summary>
            ''' Returns the action captured at construction; reading it several times always gives
            ''' the same value because only the constructor writes the field.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
    End Class
    
End Namespace
