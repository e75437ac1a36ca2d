' Wraps each of seven tables in a strongly typed DataSet with a row class whose properties read
' and write the base DataRow by the owning table's DataColumn objects instead of by name. Each row
' caches its typed table once, in the constructor, and every property and null helper then goes
' through that cached reference. Columns that may hold DBNull get a getter that turns the
' InvalidCastException raised by casting DBNull into a StrongTypingException, plus an IsXNull and
' SetXNull pair. Callers are expected to check IsXNull before reading such a column. Key columns
' have no null helpers and no exception wrapping.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_entityupdate
    
Partial Public Class Data
    Inherits DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LicenzyAttivationsRow
        Inherits DataRow
        
        ''' <summary>
        ''' Owning table, cast to its typed form once so each accessor can reach its column objects
        ''' like IDColumn directly; indexing by DataColumn skips the name lookup that a string index
        ''' would do.
        ''' </summary>
        Private tableLicenzyAttivations As LicenzyAttivationsDataTable
        
        ''' <summary>
        ''' Friend, so code outside the assembly cannot call it; DataTable.NewRow builds rows
        ''' through a DataRowBuilder, so callers get rows from the table, not by constructing them.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is only available once MyBase.New has run, so this cast must come second; a
            ' builder from a table of another type makes CType throw InvalidCastException here.
            Me.tableLicenzyAttivations = CType(Me.Table,LicenzyAttivationsDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                ' No Try here and no IsIDNull helper: the row treats ID as always set, and reading
                ' it while it holds DBNull throws the raw InvalidCastException from CType rather
                ' than a StrongTypingException.
                Return CType(Me(Me.tableLicenzyAttivations.IDColumn),Integer)
            End Get
            Set
                ' Writing through the DataRow indexer runs the table's column checks and change
                ' events; on a row already in the table with state Unchanged, it moves RowState to
                ' Modified.
                Me(Me.tableLicenzyAttivations.IDColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property IDCommessa() As Integer
            Get
                Try 
                    ' DBNull cannot be cast to Integer, so a null IDCommessa lands in the Catch
                    ' below; calling IsIDCommessaNull first is the only way to read it without an
                    ' exception.
                    Return CType(Me(Me.tableLicenzyAttivations.IDCommessaColumn),Integer)
                Catch e As InvalidCastException
                    ' The message names the column and table, and the original cast failure is
                    ' kept as the inner exception for diagnosis.
                    Throw New StrongTypingException("Il valore della colonna 'IDCommessa' nella tabella 'LicenzyAttivations' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                ' The parameter is an Integer, so this setter can never store DBNull; clearing the
                ' column goes through SetIDCommessaNull instead.
                Me(Me.tableLicenzyAttivations.IDCommessaColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property HDD() As String
            Get
                Try 
                    ' An empty string is a real value here, distinct from DBNull: a row with HDD =
                    ' "" returns "" and IsHDDNull is False; only DBNull reaches the Catch.
                    Return CType(Me(Me.tableLicenzyAttivations.HDDColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'HDD' nella tabella 'LicenzyAttivations' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicenzyAttivations.HDDColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Data() As Date
            Get
                Try 
                    ' The stored boxed DateTime unboxes directly to Date; only DBNull fails the
                    ' cast and is rethrown as StrongTypingException.
                    Return CType(Me(Me.tableLicenzyAttivations.DataColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Data' nella tabella 'LicenzyAttivations' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicenzyAttivations.DataColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDCommessaNull() As Boolean
            ' DataRow.IsNull compares the stored value with DBNull without casting, so it never
            ' throws for a null column, unlike the IDCommessa getter.
            Return Me.IsNull(Me.tableLicenzyAttivations.IDCommessaColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDCommessaNull()
            ' Convert.DBNull is DBNull.Value; the write goes through the indexer, so the table
            ' rejects it with an exception if the column does not allow nulls.
            Me(Me.tableLicenzyAttivations.IDCommessaColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsHDDNull() As Boolean
            Return Me.IsNull(Me.tableLicenzyAttivations.HDDColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHDDNull()
            Me(Me.tableLicenzyAttivations.HDDColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataNull() As Boolean
            ' Pairs with the Data getter: True here means reading Data would throw
            ' StrongTypingException.
            Return Me.IsNull(Me.tableLicenzyAttivations.DataColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataNull()
            Me(Me.tableLicenzyAttivations.DataColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OptionsRow
        Inherits DataRow
        
        ''' <summary>
        ''' Same caching pattern as the row class above, typed to the Options table so its column
        ''' properties are available without casts.
        ''' </summary>
        Private tableOptions As OptionsDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Runs after MyBase.New for the same reason as the other row constructors: Me.Table is
            ' not set before the base constructor.
            Me.tableOptions = CType(Me.Table,OptionsDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                ' Like the other key columns, ID is read without a Try, so a DBNull value surfaces
                ' as a plain InvalidCastException.
                Return CType(Me(Me.tableOptions.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableOptions.IDColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property News() As String
            Get
                Try 
                    ' Text columns return the stored string as is; News and Splash can each be
                    ' DBNull independently, so check IsNewsNull and IsSplashNull separately.
                    Return CType(Me(Me.tableOptions.NewsColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'News' nella tabella 'Options' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptions.NewsColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Splash() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptions.SplashColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Splash' nella tabella 'Options' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptions.SplashColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property chkSplash() As Boolean
            Get
                Try 
                    ' A Boolean getter cannot express "unset": a DBNull chkSplash throws instead
                    ' of returning False, so IschkSplashNull is what tells an unset flag from a
                    ' False one.
                    Return CType(Me(Me.tableOptions.chkSplashColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'chkSplash' nella tabella 'Options' è DBNull.", e)
                End Try
            End Get
            Set
                ' Storing False is a value, not a null: after chkSplash = False, IschkSplashNull
                ' returns False.
                Me(Me.tableOptions.chkSplashColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property chkJobHome() As Boolean
            Get
                Try 
                    ' Same three states as chkSplash: True, False, or DBNull, and only the first
                    ' two can be read through this property.
                    Return CType(Me(Me.tableOptions.chkJobHomeColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'chkJobHome' nella tabella 'Options' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptions.chkJobHomeColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property VellaTix() As String
            Get
                Try 
                    ' VellaTix follows the same text-column pattern; the catch turns only DBNull
                    ' cast failures into StrongTypingException.
                    Return CType(Me(Me.tableOptions.VellaTixColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'VellaTix' nella tabella 'Options' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptions.VellaTixColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsNull() As Boolean
            ' Checks News without casting; use it before the News getter to avoid the
            ' StrongTypingException.
            Return Me.IsNull(Me.tableOptions.NewsColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsNull()
            ' Stores DBNull.Value through the indexer, so after this call IsNewsNull returns True
            ' and reading News throws.
            Me(Me.tableOptions.NewsColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplashNull() As Boolean
            Return Me.IsNull(Me.tableOptions.SplashColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplashNull()
            Me(Me.tableOptions.SplashColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IschkSplashNull() As Boolean
            ' Lets callers treat a DBNull chkSplash as a default of their choosing, since the
            ' getter gives no default itself.
            Return Me.IsNull(Me.tableOptions.chkSplashColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetchkSplashNull()
            ' Returns chkSplash to the unset state that neither True nor False assignments can
            ' produce.
            Me(Me.tableOptions.chkSplashColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IschkJobHomeNull() As Boolean
            Return Me.IsNull(Me.tableOptions.chkJobHomeColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetchkJobHomeNull()
            ' Clears chkJobHome the same way; the column change events run as for any indexer
            ' write.
            Me(Me.tableOptions.chkJobHomeColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsVellaTixNull() As Boolean
            ' Guards the VellaTix getter; a True result means that getter would throw.
            Return Me.IsNull(Me.tableOptions.VellaTixColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVellaTixNull()
            ' After this, IsVellaTixNull returns True until a string is assigned again.
            Me(Me.tableOptions.VellaTixColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UnderConstructionRow
        Inherits DataRow
        
        ''' <summary>
        ''' Cached typed UnderConstruction table, set once in the constructor and read by every
        ''' property and null helper of this row.
        ''' </summary>
        Private tableUnderConstruction As UnderConstructionDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast fails with InvalidCastException if the builder does not belong to an
            ' UnderConstructionDataTable.
            Me.tableUnderConstruction = CType(Me.Table,UnderConstructionDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                ' The key column again has no Try and no null helper, so DBNull surfaces as a bare
                ' InvalidCastException.
                Return CType(Me(Me.tableUnderConstruction.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableUnderConstruction.IDColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Try 
                    ' Nome, Pwd and IndexPath are read the same way: DBNull becomes
                    ' StrongTypingException, any stored string, including "", is returned.
                    Return CType(Me(Me.tableUnderConstruction.NomeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Nome' nella tabella 'UnderConstruction' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnderConstruction.NomeColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Pwd() As String
            Get
                Try 
                    Return CType(Me(Me.tableUnderConstruction.PwdColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Pwd' nella tabella 'UnderConstruction' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnderConstruction.PwdColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property IndexPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableUnderConstruction.IndexPathColumn),String)
                Catch e As InvalidCastException
                    ' The two literals joined by & form one message string, the same wording as
                    ' the other columns in this file.
                    Throw New StrongTypingException("Il valore della colonna 'IndexPath' nella tabella 'UnderConstruction' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                ' A String setter can be given any text; the check for whether the column allows
                ' nulls happens only for DBNull, via SetIndexPathNull.
                Me(Me.tableUnderConstruction.IndexPathColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomeNull() As Boolean
            ' Call before reading Nome; it is the non-throwing way to find out whether the column
            ' is DBNull.
            Return Me.IsNull(Me.tableUnderConstruction.NomeColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomeNull()
            ' Writes DBNull through the indexer, so the column's constraints still apply and an
            ' exception follows if the column disallows nulls.
            Me(Me.tableUnderConstruction.NomeColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsPwdNull() As Boolean
            Return Me.IsNull(Me.tableUnderConstruction.PwdColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPwdNull()
            ' This row's Pwd helper works on this table's PwdColumn only, separately from the Pwd
            ' column of ClientRow.
            Me(Me.tableUnderConstruction.PwdColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexPathNull() As Boolean
            Return Me.IsNull(Me.tableUnderConstruction.IndexPathColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexPathNull()
            ' Clears IndexPath; IsIndexPathNull reports True afterwards.
            Me(Me.tableUnderConstruction.IndexPathColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClientRow
        Inherits DataRow
        
        ''' <summary>
        ''' Cached typed Client table; all eight column properties of this row resolve their
        ''' DataColumn through it.
        ''' </summary>
        Private tableClient As ClientDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Same ordering as the other row constructors: base constructor first, then the cast
            ' of Me.Table.
            Me.tableClient = CType(Me.Table,ClientDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property IdClient() As Integer
            Get
                ' IdClient is read without a Try, so this row treats it as always set; DBNull here
                ' throws InvalidCastException.
                Return CType(Me(Me.tableClient.IdClientColumn),Integer)
            End Get
            Set
                Me(Me.tableClient.IdClientColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Usr() As String
            Get
                Try 
                    ' Each of Usr, Pwd, FirmName, NameComplete, Email and Code is a nullable text
                    ' column with its own IsXNull and SetXNull pair.
                    Return CType(Me(Me.tableClient.UsrColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Usr' nella tabella 'Client' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.UsrColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Pwd() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.PwdColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Pwd' nella tabella 'Client' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.PwdColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property FirmName() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.FirmNameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'FirmName' nella tabella 'Client' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.FirmNameColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property NameComplete() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient.NameCompleteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'NameComplete' nella tabella 'Client' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.NameCompleteColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Email() As String
            Get
                Try 
                    ' Only DBNull fails the cast; a stored "" comes back as "".
                    Return CType(Me(Me.tableClient.EmailColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Email' nella tabella 'Client' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.EmailColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Actived() As Boolean
            Get
                Try 
                    ' Actived has three states like the Options flags: True, False or DBNull, and
                    ' only IsActivedNull can detect the third without an exception.
                    Return CType(Me(Me.tableClient.ActivedColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Actived' nella tabella 'Client' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.ActivedColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    ' Code is the last nullable text column of this row, read with the same
                    ' DBNull-to-StrongTypingException conversion.
                    Return CType(Me(Me.tableClient.CodeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Code' nella tabella 'Client' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient.CodeColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsrNull() As Boolean
            ' Non-throwing check for Usr; the other IsXNull functions of this row work the same
            ' way on their own columns.
            Return Me.IsNull(Me.tableClient.UsrColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsrNull()
            Me(Me.tableClient.UsrColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsPwdNull() As Boolean
            Return Me.IsNull(Me.tableClient.PwdColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPwdNull()
            Me(Me.tableClient.PwdColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmNameNull() As Boolean
            Return Me.IsNull(Me.tableClient.FirmNameColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmNameNull()
            Me(Me.tableClient.FirmNameColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameCompleteNull() As Boolean
            Return Me.IsNull(Me.tableClient.NameCompleteColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameCompleteNull()
            Me(Me.tableClient.NameCompleteColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableClient.EmailColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailNull()
            Me(Me.tableClient.EmailColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsActivedNull() As Boolean
            ' Distinguishes an unset Actived from False, which the Actived getter alone cannot do.
            Return Me.IsNull(Me.tableClient.ActivedColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActivedNull()
            Me(Me.tableClient.ActivedColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableClient.CodeColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            ' Clears Code by storing DBNull.Value through the indexer.
            Me(Me.tableClient.CodeColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LibraryRow
        Inherits DataRow
        
        ''' <summary>
        ''' Cached typed Library table, used by the five column properties and the null helpers of
        ''' this row.
        ''' </summary>
        Private tableLibrary As LibraryDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast needs Me.Table, which exists only after MyBase.New has returned.
            Me.tableLibrary = CType(Me.Table,LibraryDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property EntityName() As String
            Get
                ' EntityName has no Try and no null helper, so the row treats it as always set; a
                ' DBNull here fails the String cast with a bare InvalidCastException.
                Return CType(Me(Me.tableLibrary.EntityNameColumn),String)
            End Get
            Set
                Me(Me.tableLibrary.EntityNameColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property EntityDescription() As String
            Get
                Try 
                    ' EntityDescription, EntityNameParent and EntityCode are nullable text columns
                    ' with the usual StrongTypingException wrapping.
                    Return CType(Me(Me.tableLibrary.EntityDescriptionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'EntityDescription' nella tabella 'Library' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrary.EntityDescriptionColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property EntityNameParent() As String
            Get
                Try 
                    Return CType(Me(Me.tableLibrary.EntityNameParentColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'EntityNameParent' nella tabella 'Library' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrary.EntityNameParentColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property EntityImage() As Byte()
            Get
                Try 
                    ' The cast returns the stored Byte() as is; a DBNull image throws
                    ' StrongTypingException, so check IsEntityImageNull first.
                    Return CType(Me(Me.tableLibrary.EntityImageColumn),Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'EntityImage' nella tabella 'Library' è DBNull.", e)
                End Try
            End Get
            Set
                ' Assigns the array to the column through the indexer; clearing the image goes
                ' through SetEntityImageNull.
                Me(Me.tableLibrary.EntityImageColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property EntityCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableLibrary.EntityCodeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'EntityCode' nella tabella 'Library' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrary.EntityCodeColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableLibrary.EntityDescriptionColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityDescriptionNull()
            Me(Me.tableLibrary.EntityDescriptionColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityNameParentNull() As Boolean
            Return Me.IsNull(Me.tableLibrary.EntityNameParentColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityNameParentNull()
            Me(Me.tableLibrary.EntityNameParentColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityImageNull() As Boolean
            ' True means the row has no image and the EntityImage getter would throw.
            Return Me.IsNull(Me.tableLibrary.EntityImageColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityImageNull()
            Me(Me.tableLibrary.EntityImageColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntityCodeNull() As Boolean
            Return Me.IsNull(Me.tableLibrary.EntityCodeColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntityCodeNull()
            Me(Me.tableLibrary.EntityCodeColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LibraryClientRow
        Inherits DataRow
        
        ''' <summary>
        ''' Cached typed LibraryClient table for the two column properties of this row.
        ''' </summary>
        Private tableLibraryClient As LibraryClientDataTable
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Same ordering as the other constructors; the cast fails if the builder's table is
            ' not a LibraryClientDataTable.
            Me.tableLibraryClient = CType(Me.Table,LibraryClientDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property IdClient() As Integer
            Get
                ' IdClient is read with no Try, and this row has no IsXNull or SetXNull members at
                ' all, so both its columns are treated as always set.
                Return CType(Me(Me.tableLibraryClient.IdClientColumn),Integer)
            End Get
            Set
                Me(Me.tableLibraryClient.IdClientColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property EntityName() As String
            Get
                ' A DBNull EntityName fails the String cast with InvalidCastException, not
                ' StrongTypingException, since there is no wrapping here.
                Return CType(Me(Me.tableLibraryClient.EntityNameColumn),String)
            End Get
            Set
                Me(Me.tableLibraryClient.EntityNameColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LibraryVersionRow
        Inherits DataRow
        
        ''' <summary>
        ''' Friend constructor, reached through the table's DataRowBuilder like the other row
        ''' classes.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Sets the table reference that every LibraryVersionRow property reads; it must be
            ' assigned here, before any property is used.
            Me.tableLibraryVersion = CType(Me.Table,LibraryVersionDataTable)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property IdLibraryVersion() As Integer
            Get
                ' IdLibraryVersion is read with no Try, so a DBNull value throws
                ' InvalidCastException directly.
                Return CType(Me(Me.tableLibraryVersion.IdLibraryVersionColumn),Integer)
            End Get
            Set
                Me(Me.tableLibraryVersion.IdLibraryVersionColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property EntityName() As String
            Get
                Try 
                    ' EntityName is nullable in this table, unlike in LibraryRow and
                    ' LibraryClientRow, so here DBNull becomes StrongTypingException.
                    Return CType(Me(Me.tableLibraryVersion.EntityNameColumn),String)
                Catch e As InvalidCastException
                    ' Appending the empty literal leaves the message unchanged; it reads like the
                    ' other messages in this file.
                    Throw New StrongTypingException("Il valore della colonna 'EntityName' nella tabella 'LibraryVersion' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableLibraryVersion.EntityNameColumn) = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Version() As String
            Get
                Try 
                    ' Version is returned as stored text; only DBNull reaches the Catch.
                    Return CType(Me(Me.tableLibraryVersion.VersionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Il valore della colonna 'Version' nella tabella 'LibraryVersion' è DBNull.", e)
                End Try
            End Get
            Set
                ' Writes the version string through the indexer, so column checks and change
                ' events run as for the other setters.
                Me(Me.tableLibraryVersion.VersionColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
