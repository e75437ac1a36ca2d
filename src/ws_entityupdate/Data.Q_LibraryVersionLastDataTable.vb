' Defines two typed tables nested in the Data DataSet: one holds library version records keyed by
' an auto-incrementing integer, and the other holds download records with no key. Each table
' either builds its columns in InitClass when created directly, or rebinds its column fields
' through InitVars after deserialization or cloning. The typed column properties, row indexer, Add
' and New row methods all depend on those fields. Rows the tables create pass through
' NewRowFromBuilder, so they are of the matching typed row class, which lets the first table's
' overridden change and delete handlers cast them and raise typed events. The first table also
' supplies an XML schema provider method.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

Namespace ws_entityupdate
    
    Partial Public Class Data
        Inherits DataSet
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class Q_LibraryVersionLastDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Each column field below is set either by InitClass, which creates the column, or by
            ''' InitVars, which looks it up by name in an existing Columns collection. Until one of
            ''' them runs, the field is Nothing and the matching Column property returns Nothing.
            ''' </summary>
            Private columnIdLibraryVersion As DataColumn
            
            Private columnEntityImage As DataColumn
            
            Private columnEntityName As DataColumn
            
            Private columnEntityDescription As DataColumn
            
            Private columnEntityNameParent As DataColumn
            
            Private columnEntityCode As DataColumn
            
            Private columnVersion As DataColumn
            
            Private columnDescription As DataColumn
            
            Private columnDateVersion As DataColumn
            
            Private columnIdClient As DataColumn
            
            Private columnIdType As DataColumn
            
            Private columnFileLength As DataColumn
            
            Private columnFileName As DataColumn
            
            Private columnFileContentType As DataColumn
            
            Private columnUpDateType As DataColumn
            
            ''' <summary>
            ''' Builds a fresh table. The name is set first, and then the columns and the primary
            ''' key constraint are created by InitClass between BeginInit and EndInit.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "Q_LibraryVersionLast"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Creates a typed table that takes another table's settings without copying its
            ''' columns or rows. CaseSensitive, Locale and Namespace are copied only when the source
            ''' overrides its DataSet's value, so a table that merely inherits them keeps
            ''' inheriting. Prefix and MinimumCapacity are always copied. The source must belong to
            ''' a DataSet, because that DataSet's properties are read. No column is created here, so
            ''' the column fields stay Nothing until InitVars runs against populated columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Cultures are compared by their names, for example en-US against en-US, rather
                ' than by reference.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            ''' <summary>
            ''' Deserialization constructor. The base class restores the columns and rows from info,
            ''' and InitVars then points the column fields at those restored columns. InitClass is
            ''' not called, because the columns already exist and adding them again would clash by
            ''' name.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            ''' <summary>
            ''' Each Column property returns the field bound by InitClass or InitVars, so after a
            ''' Clone or deserialization it reflects the rebinding those methods do.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property IdLibraryVersionColumn() As DataColumn
                Get
                    Return Me.columnIdLibraryVersion
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityImageColumn() As DataColumn
                Get
                    Return Me.columnEntityImage
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityNameColumn() As DataColumn
                Get
                    Return Me.columnEntityName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityDescriptionColumn() As DataColumn
                Get
                    Return Me.columnEntityDescription
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityNameParentColumn() As DataColumn
                Get
                    Return Me.columnEntityNameParent
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityCodeColumn() As DataColumn
                Get
                    Return Me.columnEntityCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VersionColumn() As DataColumn
                Get
                    Return Me.columnVersion
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DescriptionColumn() As DataColumn
                Get
                    Return Me.columnDescription
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DateVersionColumn() As DataColumn
                Get
                    Return Me.columnDateVersion
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property IdClientColumn() As DataColumn
                Get
                    Return Me.columnIdClient
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property IdTypeColumn() As DataColumn
                Get
                    Return Me.columnIdType
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property FileLengthColumn() As DataColumn
                Get
                    Return Me.columnFileLength
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property FileNameColumn() As DataColumn
                Get
                    Return Me.columnFileName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property FileContentTypeColumn() As DataColumn
                Get
                    Return Me.columnFileContentType
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property UpDateTypeColumn() As DataColumn
                Get
                    Return Me.columnUpDateType
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Indexes by position in Rows, not by key. An index outside 0 to Count - 1 raises the
            ''' Rows collection's exception. The cast holds for rows the table created, because
            ''' NewRowFromBuilder produces only Q_LibraryVersionLastRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As Q_LibraryVersionLastRow
                Get
                    Return CType(Me.Rows(index),Q_LibraryVersionLastRow)
                End Get
            End Property
            
            ''' <summary>
            ''' These typed events are raised by the On overrides below, each after the base handler
            ''' has raised the untyped DataTable event, so handlers of both kinds see the same
            ''' change in that order.
            ''' </summary>
            Public Event Q_LibraryVersionLastRowChanging As Q_LibraryVersionLastRowChangeEventHandler
            
            Public Event Q_LibraryVersionLastRowChanged As Q_LibraryVersionLastRowChangeEventHandler
            
            Public Event Q_LibraryVersionLastRowDeleting As Q_LibraryVersionLastRowChangeEventHandler
            
            Public Event Q_LibraryVersionLastRowDeleted As Q_LibraryVersionLastRowChangeEventHandler
            
            ''' <summary>
            ''' Adds a row that is already built, such as one from NewQ_LibraryVersionLastRow. The
            ''' row must have been created by this table and not yet be attached, and the unique key
            ''' on IdLibraryVersion is enforced when it is added.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddQ_LibraryVersionLastRow(ByVal row As Q_LibraryVersionLastRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Creates, fills and adds a row in one call. There is no IdLibraryVersion parameter
            ''' because that column is auto-incremented.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddQ_LibraryVersionLastRow( _
                        ByVal EntityImage() As Byte,  _
                        ByVal EntityName As String,  _
                        ByVal EntityDescription As String,  _
                        ByVal EntityNameParent As String,  _
                        ByVal EntityCode As String,  _
                        ByVal Version As String,  _
                        ByVal Description As String,  _
                        ByVal DateVersion As Date,  _
                        ByVal IdClient As Integer,  _
                        ByVal IdType As Short,  _
                        ByVal FileLength As Integer,  _
                        ByVal FileName As String,  _
                        ByVal FileContentType As String,  _
                        ByVal UpDateType As Short) As Q_LibraryVersionLastRow
                Dim rowQ_LibraryVersionLastRow As Q_LibraryVersionLastRow = CType(Me.NewRow,Q_LibraryVersionLastRow)
                ' The array must follow the column order set in InitClass. Its first slot, for
                ' IdLibraryVersion, is Nothing, which ItemArray treats as leave unchanged, so the
                ' value generated by AutoIncrement stays. With the default seed of 0 and step of
                ' 1, three calls on an empty table give keys 0, 1 and 2.
                Dim columnValuesArray() As Object = New Object() {Nothing, EntityImage, EntityName, EntityDescription, EntityNameParent, EntityCode, Version, Description, DateVersion, IdClient, IdType, FileLength, FileName, FileContentType, UpDateType}
                rowQ_LibraryVersionLastRow.ItemArray = columnValuesArray
                ' Adding raises the Changing and Changed events and throws if a constraint fails.
                ' The row is returned so the caller can read its generated key.
                Me.Rows.Add(rowQ_LibraryVersionLastRow)
                Return rowQ_LibraryVersionLastRow
            End Function
            
            ''' <summary>
            ''' Looks up by primary key, which exists because the constraint in InitClass is created
            ''' as one. Rows.Find returns Nothing when no row has that key. Example: after rows
            ''' keyed 0, 1 and 2 are added, FindByIdLibraryVersion(1) returns the second row and
            ''' FindByIdLibraryVersion(5) returns Nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByIdLibraryVersion(ByVal IdLibraryVersion As Integer) As Q_LibraryVersionLastRow
                Return CType(Me.Rows.Find(New Object() {IdLibraryVersion}),Q_LibraryVersionLastRow)
            End Function
            
            ''' <summary>
            ''' Enumerates Rows, so a For Each over the table yields the rows typed as Object, and
            ''' callers cast each item.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' MyBase.Clone gets a new instance through CreateInstance and copies this table's
            ''' structure, not its rows, into it. InitVars then rebinds the clone's column fields by
            ''' name, so its typed properties refer to its own columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As Q_LibraryVersionLastDataTable = CType(MyBase.Clone,Q_LibraryVersionLastDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Lets base-class operations such as Clone produce this typed class instead of a plain
            ''' DataTable.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New Q_LibraryVersionLastDataTable
            End Function
            
            ''' <summary>
            ''' Rebinds every column field by name against the existing Columns collection. A
            ''' missing column leaves its field Nothing rather than throwing, so an absent column
            ''' shows up later as a Nothing column property.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnIdLibraryVersion = MyBase.Columns("IdLibraryVersion")
                Me.columnEntityImage = MyBase.Columns("EntityImage")
                Me.columnEntityName = MyBase.Columns("EntityName")
                Me.columnEntityDescription = MyBase.Columns("EntityDescription")
                Me.columnEntityNameParent = MyBase.Columns("EntityNameParent")
                Me.columnEntityCode = MyBase.Columns("EntityCode")
                Me.columnVersion = MyBase.Columns("Version")
                Me.columnDescription = MyBase.Columns("Description")
                Me.columnDateVersion = MyBase.Columns("DateVersion")
                Me.columnIdClient = MyBase.Columns("IdClient")
                Me.columnIdType = MyBase.Columns("IdType")
                Me.columnFileLength = MyBase.Columns("FileLength")
                Me.columnFileName = MyBase.Columns("FileName")
                Me.columnFileContentType = MyBase.Columns("FileContentType")
                Me.columnUpDateType = MyBase.Columns("UpDateType")
            End Sub
            
            ''' <summary>
            ''' Creates the fifteen columns in the exact order that the array in
            ''' AddQ_LibraryVersionLastRow relies on, then adds the key rules. Every column maps to
            ''' an XML element.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnIdLibraryVersion = New DataColumn("IdLibraryVersion", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIdLibraryVersion)
                Me.columnEntityImage = New DataColumn("EntityImage", GetType(Byte()), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityImage)
                Me.columnEntityName = New DataColumn("EntityName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityName)
                Me.columnEntityDescription = New DataColumn("EntityDescription", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityDescription)
                Me.columnEntityNameParent = New DataColumn("EntityNameParent", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityNameParent)
                Me.columnEntityCode = New DataColumn("EntityCode", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityCode)
                Me.columnVersion = New DataColumn("Version", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVersion)
                Me.columnDescription = New DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDescription)
                Me.columnDateVersion = New DataColumn("DateVersion", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDateVersion)
                Me.columnIdClient = New DataColumn("IdClient", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIdClient)
                Me.columnIdType = New DataColumn("IdType", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIdType)
                Me.columnFileLength = New DataColumn("FileLength", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFileLength)
                Me.columnFileName = New DataColumn("FileName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFileName)
                Me.columnFileContentType = New DataColumn("FileContentType", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFileContentType)
                Me.columnUpDateType = New DataColumn("UpDateType", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUpDateType)
                ' The third argument makes this unique constraint the table's primary key, which
                ' FindByIdLibraryVersion depends on.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnIdLibraryVersion}, true))
                ' New rows receive the next auto-increment value, so the column need not be set
                ' before adding. The column may not be null, and Unique restates the constraint
                ' above.
                Me.columnIdLibraryVersion.AutoIncrement = true
                Me.columnIdLibraryVersion.AllowDBNull = false
                Me.columnIdLibraryVersion.Unique = true
                ' New rows start with FileLength 0 instead of DBNull. Every other column except
                ' the key starts as DBNull until it is set.
                Me.columnFileLength.DefaultValue = CType(0,Integer)
            End Sub
            
            ''' <summary>
            ''' Returns a detached typed row with defaults applied. It becomes part of the table
            ''' only after AddQ_LibraryVersionLastRow(row).
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewQ_LibraryVersionLastRow() As Q_LibraryVersionLastRow
                Return CType(Me.NewRow,Q_LibraryVersionLastRow)
            End Function
            
            ''' <summary>
            ''' Every row the table creates, whether through NewRow or while loading, goes through
            ''' here. This is what makes the casts in Item, NewQ_LibraryVersionLastRow and the event
            ''' overrides hold.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New Q_LibraryVersionLastRow(builder)
            End Function
            
            ''' <summary>
            ''' Reports the typed row class to the base table, which uses it when it builds row
            ''' arrays.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(Q_LibraryVersionLastRow)
            End Function
            
            ''' <summary>
            ''' Each override calls the base handler first, which raises the untyped event, and then
            ''' raises the typed event with the row cast to Q_LibraryVersionLastRow and the same
            ''' DataRowAction.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                RaiseEvent Q_LibraryVersionLastRowChanged(Me, New Q_LibraryVersionLastRowChangeEvent(CType(e.Row,Q_LibraryVersionLastRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                ' Changing is raised before the change is committed, so an exception thrown by a
                ' handler stops the change.
                MyBase.OnRowChanging(e)
                RaiseEvent Q_LibraryVersionLastRowChanging(Me, New Q_LibraryVersionLastRowChangeEvent(CType(e.Row,Q_LibraryVersionLastRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Deleted fires after the row state has become Deleted, so a handler can't read the
            ''' row's current values.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                RaiseEvent Q_LibraryVersionLastRowDeleted(Me, New Q_LibraryVersionLastRowChangeEvent(CType(e.Row,Q_LibraryVersionLastRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                RaiseEvent Q_LibraryVersionLastRowDeleting(Me, New Q_LibraryVersionLastRowChangeEvent(CType(e.Row,Q_LibraryVersionLastRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Rows.Remove detaches the row outright instead of only marking it Deleted, so the row
            ''' no longer appears among the table's pending changes.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveQ_LibraryVersionLastRow(ByVal row As Q_LibraryVersionLastRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Supplies the XML schema type for this table. Its content is any XML Schema element,
            ''' zero or more times, followed by one required diffgram element. Two fixed attributes
            ''' name the DataSet namespace and this table's type. The method also adds the DataSet's
            ''' schema to xs unless a matching one is already there.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                ' A throwaway Data instance is created only to read its Namespace and its
                ' serializable schema.
                Dim ds As Data = New Data
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' A MaxOccurs of Decimal.MaxValue stands for an unbounded count of elements.
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                ' The diffgram element is required by MinOccurs 1, while MaxOccurs keeps its
                ' default of 1.
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "Q_LibraryVersionLastDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' When xs already holds schemas for the DataSet's target namespace, each is
                ' compared with this one before adding, to avoid a second copy of the same schema.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        ' s1 holds the DataSet schema's serialized bytes, written once, while s2
                        ' is reused for each candidate.
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' SetLength(0) clears s2, so a longer earlier candidate leaves no
                            ' trailing bytes behind.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Only candidates of equal serialized length get the byte scan. For
                            ' example, a 900-byte candidate against an 880-byte s1 is skipped at
                            ' once.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' The loop has no body. The condition reads one byte from each
                                ' stream per pass and stops at the first unequal pair or at the
                                ' end of s1.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 is taken as a match, and the type is
                                ' returned without adding dsSchema again.
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' Both streams are closed on every exit, including the early Return inside
                        ' the loop.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' Reached when no stored schema matched or none existed for the namespace. The
                ' DataSet schema is added before the type is returned.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Partial Public Class LibraryDownloadDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' These three column fields are set by InitClass or InitVars, as in the table above.
            ''' This table defines no key and no Find method, so rows are reached by position or by
            ''' enumeration.
            ''' </summary>
            Private columnEntityName As DataColumn
            
            Private columnIdClient As DataColumn
            
            Private columnDateDownload As DataColumn
            
            ''' <summary>
            ''' Creates the LibraryDownload table, with its three columns built by InitClass between
            ''' BeginInit and EndInit.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "LibraryDownload"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Uses the same copying rule as the other table's copy constructor. CaseSensitive,
            ''' Locale and Namespace are copied only when they differ from the source's DataSet,
            ''' which must exist, and no columns are created.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            ''' <summary>
            ''' Base deserialization restores the columns and rows, and InitVars then binds the
            ''' three fields to them.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityNameColumn() As DataColumn
                Get
                    Return Me.columnEntityName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property IdClientColumn() As DataColumn
                Get
                    Return Me.columnIdClient
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DateDownloadColumn() As DataColumn
                Get
                    Return Me.columnDateDownload
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Positional access. With no primary key, two rows may hold identical values and are
            ''' told apart only by their index.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As LibraryDownloadRow
                Get
                    Return CType(Me.Rows(index),LibraryDownloadRow)
                End Get
            End Property
            
            Public Event LibraryDownloadRowChanging As LibraryDownloadRowChangeEventHandler
            
            Public Event LibraryDownloadRowChanged As LibraryDownloadRowChangeEventHandler
            
            Public Event LibraryDownloadRowDeleting As LibraryDownloadRowChangeEventHandler
            
            Public Event LibraryDownloadRowDeleted As LibraryDownloadRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddLibraryDownloadRow(ByVal row As LibraryDownloadRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Fills all three columns in InitClass order: EntityName, IdClient, DateDownload.
            ''' EntityName does not allow DBNull. Passing Nothing for it leaves that slot at DBNull
            ''' through ItemArray, and the Rows.Add call then fails.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddLibraryDownloadRow(ByVal EntityName As String, ByVal IdClient As Integer, ByVal DateDownload As Date) As LibraryDownloadRow
                Dim rowLibraryDownloadRow As LibraryDownloadRow = CType(Me.NewRow,LibraryDownloadRow)
                Dim columnValuesArray() As Object = New Object() {EntityName, IdClient, DateDownload}
                rowLibraryDownloadRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowLibraryDownloadRow)
                Return rowLibraryDownloadRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' As in the other table, the base clone copies the structure into a CreateInstance
            ''' result, and InitVars rebinds the fields to the clone's columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As LibraryDownloadDataTable = CType(MyBase.Clone,LibraryDownloadDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New LibraryDownloadDataTable
            End Function
            
            ''' <summary>
            ''' Looks the three columns up by name. A missing one leaves its field Nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnEntityName = MyBase.Columns("EntityName")
                Me.columnIdClient = MyBase.Columns("IdClient")
                Me.columnDateDownload = MyBase.Columns("DateDownload")
            End Sub
            
            ''' <summary>
            ''' Only EntityName and IdClient are declared non-nullable. No unique constraint is
            ''' added, so duplicates are allowed in every column.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnEntityName = New DataColumn("EntityName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityName)
                Me.columnIdClient = New DataColumn("IdClient", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIdClient)
                Me.columnDateDownload = New DataColumn("DateDownload", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDateDownload)
                Me.columnEntityName.AllowDBNull = false
                Me.columnIdClient.AllowDBNull = false
            End Sub
            
            ''' <summary>
            ''' Returns a detached row whose EntityName and IdClient are DBNull until set. Both must
            ''' be filled before AddLibraryDownloadRow(row), or the add fails on the non-null rule.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewLibraryDownloadRow() As LibraryDownloadRow
                Return CType(Me.NewRow,LibraryDownloadRow)
            End Function
            
            ''' <summary>
            ''' Makes every row this table creates a LibraryDownloadRow, so the casts in Item and
            ''' NewLibraryDownloadRow hold.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New LibraryDownloadRow(builder)
            End Function
            
            ''' <summary>
            ''' Gives the base class the typed row class for the row arrays it builds.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(LibraryDownloadRow)
            End Function
            
        End Class
        
    End Class
    
End Namespace
