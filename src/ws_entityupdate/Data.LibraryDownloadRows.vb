Namespace ws_entityupdate
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_LibraryVersionLastRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Exposes the IdLibraryVersion column as an Integer. Both accessors find the cell through
        ''' the typed table's DataColumn object rather than by column name, so renaming the column
        ''' in the table definition does not break these lookups.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdLibraryVersion() As Integer
            Get
                ' This getter has no Try. If the cell holds DBNull, the InvalidCastException from
                ' the Visual Basic conversion reaches the caller as it is, not as the
                ' StrongTypingException the other getters of this row raise.
                Return CType(Me(Me.tableQ_LibraryVersionLast.IdLibraryVersionColumn),Integer)
            End Get
            Set
                ' Assignment goes through the DataRow indexer, which checks the value against the
                ' column's DataType and applies the usual RowState and change-event rules. An
                ' incompatible value is rejected there, not by this setter.
                Me(Me.tableQ_LibraryVersionLast.IdLibraryVersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the binary column as a Byte array. A DBNull cell cannot be cast to an array, so
        ''' this getter turns that failure into a StrongTypingException. Test IsEntityImageNull
        ''' first when the image may be absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityImage() As Byte()
            Get
                Try 
                    ' CType on DBNull.Value throws InvalidCastException, which is the only
                    ' exception this Try catches. Any other failure propagates unchanged.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.EntityImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    ' The Italian message says the column's value in the named table is DBNull.
                    ' The original cast exception is passed along as InnerException, so the cause
                    ' is kept.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityImage' nella tabella 'Q_LibraryVersionLast' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                ' Stores the array reference given. SetEntityImageNull writes DBNull, not an empty
                ' array. Because of this, IsEntityImageNull returns False for a zero-length array
                ' and True only after a null is stored.
                Me(Me.tableQ_LibraryVersionLast.EntityImageColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same guarded pattern for a string column. DBNull raises StrongTypingException,
        ''' while an empty string is a real value and reads back as "".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityName() As String
            Get
                Try 
                    ' A DBNull cell fails this cast. A stored String, including "", passes through
                    ' unchanged.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.EntityNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityName' nella tabella 'Q_LibraryVersionLast' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                ' Writing Nothing here is not the same as calling SetEntityNameNull. Use that
                ' method to store DBNull explicitly so that IsEntityNameNull reports it.
                Me(Me.tableQ_LibraryVersionLast.EntityNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the description text of the entity. It follows the same contract: check
        ''' IsEntityDescriptionNull before reading whenever the column may be unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityDescription() As String
            Get
                Try 
                    ' The catch below only rewraps the DBNull case. The returned string is
                    ' whatever the cell holds, with no trimming or defaulting.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.EntityDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityDescription' nella tabella 'Q_LibraryVersionLast'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.EntityDescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the parent entity name as plain text. Nothing here resolves or checks it against
        ''' another row; it is returned as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityNameParent() As String
            Get
                Try 
                    ' A null parent name surfaces as StrongTypingException. Callers walking a
                    ' parent chain must test IsEntityNameParentNull to stop cleanly instead of
                    ' catching the exception.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.EntityNameParentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityNameParent' nella tabella 'Q_LibraryVersionLast' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.EntityNameParentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the entity code as a string, using the same DBNull-to-StrongTypingException
        ''' translation as the other guarded columns of this row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersionLast.EntityCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityCode' nella tabella 'Q_LibraryVersionLast' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.EntityCodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Version is held as a String. Any comparison between versions is left to the caller; for
        ''' example, ordinal string order puts "10" before "9".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Version() As String
            Get
                Try 
                    ' Only the DBNull cast failure is translated. A present value is returned
                    ' exactly as stored.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Version' nella tabella 'Q_LibraryVersionLast' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.VersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This Description belongs to the row itself and is distinct from EntityDescription. Each
        ''' has its own null test and setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersionLast.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Description' nella tabella 'Q_LibraryVersionLast' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.DescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the version date as a Date. Example: after SetDateVersionNull, CType(DBNull.Value,
        ''' Date) fails and the caller gets StrongTypingException rather than a default such as
        ''' Date.MinValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateVersion() As Date
            Get
                Try 
                    ' Conversion to Date fails only for DBNull or a non-date value. Both cases are
                    ' caught and rewrapped, because both raise InvalidCastException.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.DateVersionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DateVersion' nella tabella 'Q_LibraryVersionLast' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.DateVersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike IdLibraryVersion, this integer column is guarded, so a missing client id reads as
        ''' StrongTypingException. IsIdClientNull is the non-throwing check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdClient() As Integer
            Get
                Try 
                    ' An Integer cannot hold "no value", so the getter throws rather than
                    ' returning 0. This keeps a real id of 0 distinct from DBNull.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.IdClientColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdClient' nella tabella 'Q_LibraryVersionLast' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.IdClientColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads IdType narrowed to Short.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdType() As Short
            Get
                Try 
                    ' Only InvalidCastException is translated. If the cell held a number outside
                    ' -32768 to 32767, the resulting OverflowException would reach the caller
                    ' unwrapped.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.IdTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdType' nella tabella 'Q_LibraryVersionLast' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.IdTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads FileLength as an Integer. For example, a stored 2048 returns 2048, while DBNull
        ''' throws. Code that totals lengths across rows has to test IsFileLengthNull on each row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileLength() As Integer
            Get
                Try 
                    ' The range is that of Integer, so values above 2147483647 cannot be
                    ' represented by this property.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.FileLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileLength' nella tabella 'Q_LibraryVersionLast' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.FileLengthColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored file name text unchanged; nothing here validates it as a path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersionLast.FileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileName' nella tabella 'Q_LibraryVersionLast' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.FileNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored content-type string as it is. Nothing here parses or normalises the
        ''' value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileContentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryVersionLast.FileContentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FileContentType' nella tabella 'Q_LibraryVersionLast' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.FileContentTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads UpDateType as a Short, with the same narrowing and the same null contract as
        ''' IdType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpDateType() As Short
            Get
                Try 
                    ' A DBNull cell is reported as StrongTypingException. Other conversion errors,
                    ' such as an overflow, are not caught here.
                    Return CType(Me(Me.tableQ_LibraryVersionLast.UpDateTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UpDateType' nella tabella 'Q_LibraryVersionLast' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryVersionLast.UpDateTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True only when the cell holds DBNull. This is the check to make before reading
        ''' EntityImage, because that getter throws instead of returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityImageNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.EntityImageColumn)
        End Function
        
        ''' <summary>
        ''' Writes Convert.DBNull, the same DBNull.Value that IsNull tests for. After this call
        ''' IsEntityImageNull returns True and the EntityImage getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityImageNull()
            Me(Me.tableQ_LibraryVersionLast.EntityImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A non-throwing test for the EntityName cell. An empty string returns False here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNameNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.EntityNameColumn)
        End Function
        
        ''' <summary>
        ''' Clears EntityName to DBNull through the indexer, so the usual row-change rules apply as
        ''' for any other assignment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNameNull()
            Me(Me.tableQ_LibraryVersionLast.EntityNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True when EntityDescription holds DBNull; read the property only when this is
        ''' False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.EntityDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityDescriptionNull()
            Me(Me.tableQ_LibraryVersionLast.EntityDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Use this to detect a missing parent name before reading EntityNameParent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNameParentNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.EntityNameParentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNameParentNull()
            Me(Me.tableQ_LibraryVersionLast.EntityNameParentColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks the EntityCode cell for DBNull without triggering the getter's exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityCodeNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.EntityCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityCodeNull()
            Me(Me.tableQ_LibraryVersionLast.EntityCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks the Version cell for DBNull without triggering the getter's exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.VersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionNull()
            Me(Me.tableQ_LibraryVersionLast.VersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableQ_LibraryVersionLast.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Dates have no null value of their own, so this test is the only way to tell an unset
        ''' DateVersion apart without catching an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateVersionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.DateVersionColumn)
        End Function
        
        ''' <summary>
        ''' After this call DateVersion throws on read until a Date is assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateVersionNull()
            Me(Me.tableQ_LibraryVersionLast.DateVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True when no client id is stored; IdClient then throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdClientNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.IdClientColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdClientNull()
            Me(Me.tableQ_LibraryVersionLast.IdClientColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests IdType for DBNull before it is narrowed to Short by the getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdTypeNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.IdTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdTypeNull()
            Me(Me.tableQ_LibraryVersionLast.IdTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests FileLength for DBNull; a stored 0 returns False here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileLengthNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.FileLengthColumn)
        End Function
        
        ''' <summary>
        ''' Sets FileLength to DBNull, which is different from storing 0. Code that sums lengths
        ''' must test for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileLengthNull()
            Me(Me.tableQ_LibraryVersionLast.FileLengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests FileName for DBNull; an empty name returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileNameNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.FileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileNameNull()
            Me(Me.tableQ_LibraryVersionLast.FileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests FileContentType for DBNull before the getter is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileContentTypeNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.FileContentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileContentTypeNull()
            Me(Me.tableQ_LibraryVersionLast.FileContentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests UpDateType for DBNull before the getter is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpDateTypeNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryVersionLast.UpDateTypeColumn)
        End Function
        
        ''' <summary>
        ''' Clears UpDateType to DBNull. The next read of UpDateType then throws until a Short is
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpDateTypeNull()
            Me(Me.tableQ_LibraryVersionLast.UpDateTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LibraryDownloadRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed table that owns this row, captured once in the constructor so each accessor
        ''' reaches its DataColumn objects without casting Me.Table again.
        ''' </summary>
        Private tableLibraryDownload As LibraryDownloadDataTable
        
        ''' <summary>
        ''' Rows are built from a DataRowBuilder supplied by the owning table. Friend scope keeps
        ''' construction inside this assembly, so outside callers obtain rows through the table
        ''' rather than with New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' MyBase.New must run first, as Visual Basic requires, and it links the row to its
            ' table. The cast then throws InvalidCastException if that table is not a
            ' LibraryDownloadDataTable.
            Me.tableLibraryDownload = CType(Me.Table,LibraryDownloadDataTable)
        End Sub
        
        ''' <summary>
        ''' This getter has no Try, and the class has no IsEntityNameNull. A DBNull EntityName
        ''' therefore surfaces as InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityName() As String
            Get
                ' A stored string, including "", is returned unchanged.
                Return CType(Me(Me.tableLibraryDownload.EntityNameColumn),String)
            End Get
            Set
                Me(Me.tableLibraryDownload.EntityNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like EntityName, this is read without a guard, so DBNull in this column gives
        ''' InvalidCastException rather than StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdClient() As Integer
            Get
                Return CType(Me(Me.tableLibraryDownload.IdClientColumn),Integer)
            End Get
            Set
                Me(Me.tableLibraryDownload.IdClientColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DateDownload is the one column of this row with null handling. Read it only after
        ''' IsDateDownloadNull returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateDownload() As Date
            Get
                Try 
                    ' The cast fails only when the cell is DBNull or not a date. Both cases raise
                    ' InvalidCastException, which is rewrapped below.
                    Return CType(Me(Me.tableLibraryDownload.DateDownloadColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DateDownload' nella tabella 'LibraryDownload' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                ' Storing a Date replaces any earlier DBNull, so IsDateDownloadNull returns False
                ' afterwards.
                Me(Me.tableLibraryDownload.DateDownloadColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True when no download date is stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateDownloadNull() As Boolean
            Return Me.IsNull(Me.tableLibraryDownload.DateDownloadColumn)
        End Function
        
        ''' <summary>
        ''' Clears the download date to DBNull. DateDownload then throws until it is set again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateDownloadNull()
            Me(Me.tableLibraryDownload.DateDownloadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Q_LibraryDownloadRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed table that owns this row, cached so the accessors reach its DataColumn objects
        ''' directly.
        ''' </summary>
        Private tableQ_LibraryDownload As Q_LibraryDownloadDataTable
        
        ''' <summary>
        ''' Constructor used by the owning table. The Friend scope keeps row creation inside this
        ''' assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Throws InvalidCastException if the builder's table is not a
            ' Q_LibraryDownloadDataTable. Every accessor below depends on this field being set.
            Me.tableQ_LibraryDownload = CType(Me.Table,Q_LibraryDownloadDataTable)
        End Sub
        
        ''' <summary>
        ''' Every column of this row is guarded, so each getter raises StrongTypingException on
        ''' DBNull and each column has an Is/Set null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityImage() As Byte()
            Get
                Try 
                    ' A present image is returned as the stored array; DBNull falls into the
                    ' catch.
                    Return CType(Me(Me.tableQ_LibraryDownload.EntityImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityImage' nella tabella 'Q_LibraryDownload' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryDownload.EntityImageColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the entity name; test IsEntityNameNull first to avoid the exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryDownload.EntityNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityName' nella tabella 'Q_LibraryDownload' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryDownload.EntityNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the description of the entity, guarded against DBNull like the other columns here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryDownload.EntityDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityDescription' nella tabella 'Q_LibraryDownload' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryDownload.EntityDescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the parent name; a DBNull value is rewrapped into a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntityNameParent() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryDownload.EntityNameParentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EntityNameParent' nella tabella 'Q_LibraryDownload' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryDownload.EntityNameParentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the download date. A missing date raises StrongTypingException rather than
        ''' returning a default Date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateDownload() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQ_LibraryDownload.DateDownloadColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DateDownload' nella tabella 'Q_LibraryDownload' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryDownload.DateDownloadColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike LibraryDownloadRow.IdClient, this IdClient is guarded. The same logical value can
        ''' therefore fail with different exception types depending on which row type is read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdClient() As Integer
            Get
                Try 
                    ' Integer has no null value, so a DBNull cell ends in the catch rather than
                    ' returning 0.
                    Return CType(Me(Me.tableQ_LibraryDownload.IdClientColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdClient' nella tabella 'Q_LibraryDownload' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_LibraryDownload.IdClientColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True when EntityImage holds DBNull; an empty array returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityImageNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryDownload.EntityImageColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull into EntityImage. The getter throws after this until an array is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityImageNull()
            Me(Me.tableQ_LibraryDownload.EntityImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests EntityName for DBNull without calling the throwing getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNameNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryDownload.EntityNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNameNull()
            Me(Me.tableQ_LibraryDownload.EntityNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests EntityDescription for DBNull without calling the throwing getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryDownload.EntityDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityDescriptionNull()
            Me(Me.tableQ_LibraryDownload.EntityDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests EntityNameParent for DBNull without calling the throwing getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNameParentNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryDownload.EntityNameParentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNameParentNull()
            Me(Me.tableQ_LibraryDownload.EntityNameParentColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests DateDownload for DBNull; this is the only non-throwing way to detect a missing
        ''' date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateDownloadNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryDownload.DateDownloadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateDownloadNull()
            Me(Me.tableQ_LibraryDownload.DateDownloadColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests IdClient for DBNull before the getter is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdClientNull() As Boolean
            Return Me.IsNull(Me.tableQ_LibraryDownload.IdClientColumn)
        End Function
        
        ''' <summary>
        ''' Clears IdClient to DBNull; reading IdClient afterwards throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdClientNull()
            Me(Me.tableQ_LibraryDownload.IdClientColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class JobRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event concerns. It is assigned only in the constructor, and the class
        ''' exposes no setter.
        ''' </summary>
        Private eventRow As JobRow
        
        ''' <summary>
        ''' The DataRowAction, such as Add, Change, Delete or Commit, that tells handlers what
        ''' happened to the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both arguments as given, without validation, so a Nothing row reaches handlers
        ''' unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As JobRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Check Action before reading the row's values. When the row is already in the Deleted
        ''' state, reading its current values throws DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As JobRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Read-only, so every handler sees the same action value for a given event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LicenzyRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The LicenzyRow the event refers to; it is set once by the constructor.
        ''' </summary>
        Private eventRow As LicenzyRow
        
        ''' <summary>
        ''' The kind of change applied to the LicenzyRow.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the row and the action as passed; no checks are made.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LicenzyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Gives handlers the affected LicenzyRow. Test Action first if a deletion is possible.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LicenzyRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the action fixed at construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LicenzyAttivationsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The LicenzyAttivationsRow carried by this event.
        ''' </summary>
        Private eventRow As LicenzyAttivationsRow
        
        ''' <summary>
        ''' The DataRowAction describing the change to that row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Copies both references into the private fields; a Nothing row is accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LicenzyAttivationsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored row. Because it is read-only, handlers cannot swap it for another
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LicenzyAttivationsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored action, unchanged since construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OptionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The OptionsRow the event was raised for.
        ''' </summary>
        Private eventRow As OptionsRow
        
        ''' <summary>
        ''' The DataRowAction associated with this OptionsRow event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and the action without validating either one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As OptionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Gives handlers the affected OptionsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As OptionsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the action so handlers can branch, for example treating Commit differently from
        ''' Change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UnderConstructionRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The UnderConstructionRow the event was raised for.
        ''' </summary>
        Private eventRow As UnderConstructionRow
        
        ''' <summary>
        ''' The DataRowAction associated with this UnderConstructionRow event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the row and the action exactly as they are passed in.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UnderConstructionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Gives handlers the affected UnderConstructionRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As UnderConstructionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored action; there is no setter, so it cannot change after construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ClientRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ClientRow carried by this event argument.
        ''' </summary>
        Private eventRow As ClientRow
        
        ''' <summary>
        ''' The DataRowAction that goes with the ClientRow in this event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
    End Class
    
End Class
End Namespace
