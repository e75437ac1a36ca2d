Option Strict Off
Option Explicit On

Namespace ws_entityupdate
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LibraryVersionRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Every typed accessor in this row reads and writes through this reference to the owning
        ''' LibraryVersionDataTable, taking its column objects from it. It therefore has to point at
        ''' that table before any property or Is/Set method below runs. If it is still Nothing, each
        ''' accessor fails with a NullReferenceException instead of the column-specific messages
        ''' built below.
        ''' </summary>
        Private tableLibraryVersion As LibraryVersionDataTable
        
        ''' <summary>
        ''' FileByte returns the cell cast straight to a byte array. When the cell holds DBNull the
        ''' cast fails, and the getter rethrows that failure as a StrongTypingException. Callers
        ''' that may meet an empty cell should test IsFileByteNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileByte() As Byte()
            Get
                Try 
                    ' CType to an array type performs no value conversion, so DBNull or any other
                    ' non-array object in the cell raises InvalidCastException here.
                    Return CType(Me(Me.tableLibraryVersion.FileByteColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    ' The caught InvalidCastException is passed on as the inner exception, so the
                    ' failing cast stays visible. The message names the column and the table and
                    ' says the value is DBNull, and this message is used whatever object caused
                    ' the cast to fail.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileByte' nella tabella 'LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                ' Writing goes through the DataRow indexer, which checks the value against the
                ' column's type and constraints and raises the table's column-change events.
                ' SetFileByteNull is the explicit way to store DBNull in this cell.
                Me(Me.tableLibraryVersion.FileByteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FileLength reads the cell through the Visual Basic runtime conversion to Integer.
        ''' Nothing in this row links it to the size of FileByte: setting one does not touch the
        ''' other, so the caller keeps them consistent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileLength() As Integer
            Get
                Try 
                    ' The runtime conversion accepts another numeric type when the value fits. For
                    ' example, a boxed Long 2048 yields 2048, but a Long above 2147483647 raises
                    ' OverflowException, which this Catch does not handle. DBNull cannot convert
                    ' and is the case translated below.
                    Return CType(Me(Me.tableLibraryVersion.FileLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileLength' nella tabella 'LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Integer as given; no check against the length of the byte array is
                ' made here.
                Me(Me.tableLibraryVersion.FileLengthColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FileContentType returns the cell as a String. A DBNull cell ends in a
        ''' StrongTypingException, so IsFileContentTypeNull is the guard to call beforehand.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileContentType() As String
            Get
                Try 
                    ' CType to String on an Object uses the runtime string conversion: a String
                    ' cell is returned unchanged, while DBNull throws InvalidCastException and is
                    ' rethrown below.
                    Return CType(Me(Me.tableLibraryVersion.FileContentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The message is split across two literals joined with &, and it reads as one
                    ' sentence naming 'FileContentType' and 'LibraryVersion'.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileContentType' nella tabella 'LibraryVersion' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibraryVersion.FileContentTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FileName follows the same pattern: a String cell is returned as is, and a DBNull cell
        ''' becomes a StrongTypingException naming 'FileName'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableLibraryVersion.FileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileName' nella tabella 'LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                ' Any string, including an empty one, is written as given. Only SetFileNameNull
                ' makes IsFileNameNull return True.
                Me(Me.tableLibraryVersion.FileNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IdType converts the cell to a 16-bit Short, whose range is -32768 to 32767. For example,
        ''' a stored Integer 12 yields 12, while 40000 raises OverflowException, which escapes the
        ''' Catch because only InvalidCastException is handled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableLibraryVersion.IdTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdType' nella tabella 'LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                ' The Short is boxed and stored, and the DataRow indexer then applies the column's
                ' own type rules.
                Me(Me.tableLibraryVersion.IdTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Description returns the cell as a String and turns a DBNull cell into a
        ''' StrongTypingException naming the 'Description' column of 'LibraryVersion'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableLibraryVersion.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Description' nella tabella 'LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibraryVersion.DescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DateVersion substitutes no default date for an empty cell. DBNull fails the runtime
        ''' conversion to Date and surfaces as a StrongTypingException, so test IsDateVersionNull
        ''' before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateVersion() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLibraryVersion.DateVersionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DateVersion' nella tabella 'LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                ' The Date is stored as given; any time-of-day part is kept because nothing here
                ' truncates it.
                Me(Me.tableLibraryVersion.DateVersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UpDateType is read as a Short in the same way as IdType. DBNull becomes a
        ''' StrongTypingException, and a value outside -32768 to 32767 raises an OverflowException
        ''' that is not caught.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpDateType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableLibraryVersion.UpDateTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UpDateType' nella tabella 'LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibraryVersion.UpDateTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True only when the EntityName cell holds DBNull. An empty string is a value, so it
        ''' returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNameNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.EntityNameColumn)
        End Function
        
        ''' <summary>
        ''' Convert.DBNull is the same object as DBNull.Value. After this call, IsEntityNameNull
        ''' returns True until another value is written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNameNull()
            Me(Me.tableLibraryVersion.EntityNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether the Version cell of this row holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.VersionColumn)
        End Function
        
        ''' <summary>
        ''' Marks Version as empty by storing DBNull through the indexer, which raises the usual
        ''' column-change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionNull()
            Me(Me.tableLibraryVersion.VersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Call this before reading FileByte: when it returns True, the FileByte getter would throw
        ''' a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileByteNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.FileByteColumn)
        End Function
        
        ''' <summary>
        ''' Clears the byte content by storing DBNull. The FileLength cell is left as it was.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileByteNull()
            Me(Me.tableLibraryVersion.FileByteColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' When True, reading FileLength would throw, so check this first to tell an empty cell
        ''' from a stored zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileLengthNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.FileLengthColumn)
        End Function
        
        ''' <summary>
        ''' Empties FileLength independently of FileByte.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileLengthNull()
            Me(Me.tableLibraryVersion.FileLengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for FileContentType: True means the getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileContentTypeNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.FileContentTypeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in FileContentType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileContentTypeNull()
            Me(Me.tableLibraryVersion.FileContentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for FileName: True means the getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileNameNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.FileNameColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in FileName; IsFileNameNull then returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileNameNull()
            Me(Me.tableLibraryVersion.FileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for IdType, which cannot represent an empty cell as a Short.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdTypeNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.IdTypeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in IdType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdTypeNull()
            Me(Me.tableLibraryVersion.IdTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for Description: True means the getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.DescriptionColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Description.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableLibraryVersion.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for DateVersion, since the Date getter has no value to return for an empty cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateVersionNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.DateVersionColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in DateVersion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateVersionNull()
            Me(Me.tableLibraryVersion.DateVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for UpDateType: True means the Short getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpDateTypeNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersion.UpDateTypeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in UpDateType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpDateTypeNull()
            Me(Me.tableLibraryVersion.UpDateTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LibraryVersionSQLRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' This field is set once in the constructor below and is read by every accessor of this
        ''' row to find its columns.
        ''' </summary>
        Private tableLibraryVersionSQL As LibraryVersionSQLDataTable
        
        ''' <summary>
        ''' The constructor is Friend, so code outside this assembly cannot create these rows
        ''' directly. The DataRowBuilder carries the table the row belongs to.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first because it attaches the row to its table;
            ' Me.Table is read on the next line.
            MyBase.New(rb)
            ' This cast throws InvalidCastException if the builder belongs to a table of another
            ' type. Once it succeeds, the accessors use the typed table without casting again.
            Me.tableLibraryVersionSQL = CType(Me.Table,LibraryVersionSQLDataTable)
        End Sub
        
        ''' <summary>
        ''' IdLibraryVersionSQL has no Try and no Is/Set null pair. A DBNull cell therefore surfaces
        ''' as a raw InvalidCastException rather than a StrongTypingException, and callers have no
        ''' typed way to test it first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdLibraryVersionSQL() As Integer
            Get
                Return CType(Me(Me.tableLibraryVersionSQL.IdLibraryVersionSQLColumn),Integer)
            End Get
            Set
                Me(Me.tableLibraryVersionSQL.IdLibraryVersionSQLColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IdLibraryVersion may be empty: IsIdLibraryVersionNull reports it, and the getter turns
        ''' DBNull into a StrongTypingException naming 'LibraryVersionSQL'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdLibraryVersion() As Integer
            Get
                Try 
                    ' The runtime conversion to Integer accepts any numeric value that fits in 32
                    ' bits. An out-of-range value raises OverflowException, which is not caught.
                    Return CType(Me(Me.tableLibraryVersionSQL.IdLibraryVersionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdLibraryVersion' nella tabella 'LibraryVersionSQL' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibraryVersionSQL.IdLibraryVersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' SQLCommand returns the stored command text as a String. This row only holds the text;
        ''' nothing here runs it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SQLCommand() As String
            Get
                Try 
                    Return CType(Me(Me.tableLibraryVersionSQL.SQLCommandColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SQLCommand' nella tabella 'LibraryVersionSQL' è DBNull.", e)
                End Try
            End Get
            Set
                ' Any string is stored unchanged; no check of its content is made here.
                Me(Me.tableLibraryVersionSQL.SQLCommandColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when IdLibraryVersion holds DBNull, which is exactly the case in which its getter
        ''' would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdLibraryVersionNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersionSQL.IdLibraryVersionColumn)
        End Function
        
        ''' <summary>
        ''' Clears the IdLibraryVersion cell by storing DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdLibraryVersionNull()
            Me(Me.tableLibraryVersionSQL.IdLibraryVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for SQLCommand: True means its getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSQLCommandNull() As Boolean
            Return Me.IsNull(Me.tableLibraryVersionSQL.SQLCommandColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in SQLCommand.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSQLCommandNull()
            Me(Me.tableLibraryVersionSQL.SQLCommandColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Q_LibraryVersionRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed table reference is set in the constructor and used by every column accessor of
        ''' this row.
        ''' </summary>
        Private tableQ_LibraryVersion As Q_LibraryVersionDataTable
        
        ''' <summary>
        ''' As with the other rows, this is reachable only from within the assembly and binds the
        ''' row to the table held by the builder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Runs first so that Me.Table is available for the cast below.
            MyBase.New(rb)
            ' Throws InvalidCastException if the row's table is not a Q_LibraryVersionDataTable.
            Me.tableQ_LibraryVersion = CType(Me.Table,Q_LibraryVersionDataTable)
        End Sub
        
        ''' <summary>
        ''' IdLibraryVersion has no Try and no null pair. DBNull in this cell raises a raw
        ''' InvalidCastException, so the getter assumes the cell is always filled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdLibraryVersion() As Integer
            Get
                Return CType(Me(Me.tableQ_LibraryVersion.IdLibraryVersionColumn),Integer)
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.IdLibraryVersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' EntityImage returns the cell as a byte array. DBNull becomes a StrongTypingException, so
        ''' test IsEntityImageNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.EntityImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityImage' nella tabella 'Q_LibraryVersion' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.EntityImageColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' EntityName returns the cell as a String, and a DBNull cell becomes a
        ''' StrongTypingException naming 'Q_LibraryVersion'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.EntityNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityName' nella tabella 'Q_LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.EntityNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' EntityDescription follows the same read pattern; an empty cell throws rather than
        ''' returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.EntityDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityDescription' nella tabella 'Q_LibraryVersion' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.EntityDescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' EntityNameParent is read as a String, and its own Is/Set pair handles the empty case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityNameParent() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.EntityNameParentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityNameParent' nella tabella 'Q_LibraryVersion' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.EntityNameParentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' EntityCode is read as a String, and DBNull is rethrown as a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.EntityCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityCode' nella tabella 'Q_LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.EntityCodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' In this row Version is a typed String property, read through the runtime string
        ''' conversion; a DBNull cell throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Version() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Version' nella tabella 'Q_LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.VersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Description here belongs to Q_LibraryVersion, and its error message names that table
        ''' rather than 'LibraryVersion'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Description' nella tabella 'Q_LibraryVersion' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.DescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DateVersion gives no fallback date for DBNull; the failure is rethrown as a
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateVersion() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.DateVersionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DateVersion' nella tabella 'Q_LibraryVersion' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.DateVersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IdClient is converted to Integer. DBNull is translated to a StrongTypingException, but
        ''' an overflow from a wider numeric value is not.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdClient() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.IdClientColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdClient' nella tabella 'Q_LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.IdClientColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IdType is a Short, as in LibraryVersionRow. For example, 40000 would raise an uncaught
        ''' OverflowException, and DBNull becomes a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.IdTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdType' nella tabella 'Q_LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.IdTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FileLength is converted to Integer and stored separately from any byte content this row
        ''' carries.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileLength() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.FileLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileLength' nella tabella 'Q_LibraryVersion' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.FileLengthColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FileName is read as a String, and an empty cell throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.FileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileName' nella tabella 'Q_LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.FileNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FileContentType is read as a String; its message literal is split across two strings
        ''' joined with &amp;.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileContentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.FileContentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileContentType' nella tabella 'Q_LibraryVersion' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.FileContentTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UpDateType is read as a Short, with the same range limit and DBNull handling as IdType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpDateType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersion.UpDateTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UpDateType' nella tabella 'Q_LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersion.UpDateTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guard for EntityImage: True means its getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityImageNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.EntityImageColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in EntityImage.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityImageNull()
            Me(Me.tableQ_LibraryVersion.EntityImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True only for DBNull, not for an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNameNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.EntityNameColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in EntityName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNameNull()
            Me(Me.tableQ_LibraryVersion.EntityNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for EntityDescription.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.EntityDescriptionColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in EntityDescription.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityDescriptionNull()
            Me(Me.tableQ_LibraryVersion.EntityDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for EntityNameParent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNameParentNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.EntityNameParentColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in EntityNameParent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNameParentNull()
            Me(Me.tableQ_LibraryVersion.EntityNameParentColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for EntityCode.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityCodeNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.EntityCodeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in EntityCode.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityCodeNull()
            Me(Me.tableQ_LibraryVersion.EntityCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for Version: True means the String getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.VersionColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Version.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionNull()
            Me(Me.tableQ_LibraryVersion.VersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for Description.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.DescriptionColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Description.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableQ_LibraryVersion.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for DateVersion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateVersionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.DateVersionColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in DateVersion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateVersionNull()
            Me(Me.tableQ_LibraryVersion.DateVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for IdClient, which cannot be represented as an Integer when empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdClientNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.IdClientColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in IdClient.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdClientNull()
            Me(Me.tableQ_LibraryVersion.IdClientColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for IdType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdTypeNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.IdTypeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in IdType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdTypeNull()
            Me(Me.tableQ_LibraryVersion.IdTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for FileLength; it lets an empty cell be told apart from zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileLengthNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.FileLengthColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in FileLength.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileLengthNull()
            Me(Me.tableQ_LibraryVersion.FileLengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for FileName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileNameNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.FileNameColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in FileName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileNameNull()
            Me(Me.tableQ_LibraryVersion.FileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for FileContentType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileContentTypeNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.FileContentTypeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in FileContentType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileContentTypeNull()
            Me(Me.tableQ_LibraryVersion.FileContentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for UpDateType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpDateTypeNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersion.UpDateTypeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in UpDateType; IsUpDateTypeNull then returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpDateTypeNull()
            Me(Me.tableQ_LibraryVersion.UpDateTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Q_LibraryVersionLastRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The only state this partial class declares is the typed table reference, which the
        ''' constructor below fills in.
        ''' </summary>
        Private tableQ_LibraryVersionLast As Q_LibraryVersionLastDataTable
        
        ''' <summary>
        ''' Construction follows the same order as the other rows: the base constructor attaches the
        ''' table, then the typed reference is cached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Must precede the cast, because Me.Table is set by the base constructor.
            MyBase.New(rb)
            ' Throws InvalidCastException if the builder's table is not a
            ' Q_LibraryVersionLastDataTable.
            Me.tableQ_LibraryVersionLast = CType(Me.Table,Q_LibraryVersionLastDataTable)
        End Sub
        
    End Class
    
End Class
End Namespace
