Imports VellaTix.Rules.DataAccess
Imports VellaTix.Rules.Options
Imports VellaTix.Rules.DB
Imports VellaTix.Rules.Common
Imports xPlanToolkit.IO.Log
Imports xPlanToolkit.Drawing.Image.Dialog
Imports xPlanToolkit.Net
Imports MessageBox = xPlanToolkit.Windows.Form.MessageBox
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms.Application
Imports Microsoft.Win32
Imports VellaTix.Controls
Imports VellaTix.ws_entityupdate.Data
Partial Public Class CheckUpdate

    ''' <summary>
    ''' List row that also carries the server's fields for one update, so the install steps read
    ''' everything they need from the checked row itself. Its ImageIndex also records progress: 0
    ''' while downloading, 1 while installing, 2 when installed, 3 on failure, and 4 or more (the
    ''' entity's own image) while it is still untouched.
    ''' </summary>
    Private Class CheckListViewItem
        Inherits ListViewItem
        ''' <summary>
        ''' Identifies the update on the server. It is sent in the download query and again when
        ''' fetching the update's SQL statements.
        ''' </summary>
        Public IdLibraryVersion As Integer
        ''' <summary>
        ''' Becomes pbAction.Maximum during the download, so the byte counts reported by
        ''' Download_Read fill the bar.
        ''' </summary>
        Public FileLength As Integer
        Public FileName As String
        Public EntityDescription As String
        ''' <summary>
        ''' Type codes used throughout: 0 DLL, 1 archive DB, 2 common DB, 3 EXE, 4 SDK, 5 report.
        ''' </summary>
        Public IdType As Short
        ''' <summary>
        ''' Compared with the values of Rules.Options.UpdateType. Install uses it to choose between
        ''' client and server installation.
        ''' </summary>
        Public UpDateType As Short
        Public EntityName As String
        ''' <summary>
        ''' Empty means the entity goes straight into the Library or Report folder. Otherwise it
        ''' names a subfolder beneath that folder.
        ''' </summary>
        Public EntityNameParent As String
        Public ReportName As String
        ''' <summary>
        ''' Raw version text from the server. SetVersionDB parses it before stamping the database.
        ''' </summary>
        Public VersionString As String
        Public Code As String
    End Class

    ''' <summary>
    ''' Log store kept in logs.dat beside the executable. Every stage of a check or an install
    ''' appends an entry with an icon and the time.
    ''' </summary>
    Private m_Logs As LogInfo
    Private m_IdClient As Integer

#Region "Initialize"
    Public Sub New()
        MyBase.New()
        m_IdClient = 0
        InitializeComponent()
        m_Logs = New LogInfo(Path.Combine(My.Application.Info.DirectoryPath, "logs.dat"))
    End Sub
#End Region

#Region "Form Windows"

#Region "Call check"
    Friend Sub btnCheck_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCheck.LinkClicked
        Check()
    End Sub
#End Region

#Region "Check Update"
    ''' <summary>
    ''' Validates the credentials and the network, optionally asks for confirmation, locks the UI,
    ''' then starts CheckStart on a thread-pool thread. CheckEnd receives the result and always
    ''' leads to CheckFinally, which unlocks the UI. Passing False skips the confirmation prompt.
    ''' </summary>
    Friend Sub Check(Optional withQuestion As Boolean = True)
        Dim frm As frmMain = ParentForm
        ' With no username or password the options page is opened through the parent form's
        ' handler, and no request is sent.
        If Rules.Options.Username = String.Empty Or Rules.Options.Password = String.Empty Then
            frm.btnOptions_LinkClicked(frm.btnRecoveryPoint, Nothing)
            MessageBox.Dialog.Show("Impostare le credenziali del profilo.", "Errore...", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Stop)
        Else
            Try
                If Not My.Computer.Network.IsAvailable Then
                    MessageBox.Dialog.Show("La rete non risulta disponibile.", "Errore...", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Stop)
                Else
                    Dim result As DialogResult
                    ' When withQuestion is False, result keeps its default value, so the next
                    ' condition relies on the withQuestion test alone.
                    If withQuestion Then result = MessageBox.Dialog.Show("Verificare la disponibilità di nuovi aggiornamenti?", "Rchiesta aggiornamenti...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question)
                    If withQuestion = False OrElse result = Windows.Forms.DialogResult.Yes Then
                        ' The parent panel and these buttons stay disabled until CheckFinally
                        ' runs. The Catch below restores them only if starting the work itself
                        ' fails.
                        frm.pnlButton.Enabled = False
                        frm.Cursor =  Cursors.WaitCursor

                        btnCheck.Enabled = False
                        btnDone.Enabled = False

                        btnSelectAll.Enabled = False
                        btnDeselectAll.Enabled = False


                        ' The delegate's BeginInvoke runs CheckStart off the UI thread. The
                        ' delegate is also passed as the async state, so CheckEnd can call
                        ' EndInvoke on the same instance.
                        Dim newCheck As New CheckCallback(AddressOf CheckStart)
                        newCheck.BeginInvoke(New AsyncCallback(AddressOf CheckEnd), newCheck)
                    End If
                End If
            Catch ex As Exception
                ' Covers only the synchronous part. Errors raised inside CheckStart surface later
                ' in CheckEnd, through EndInvoke.
                MessageBox.Dialog.Show(ex)
                frm.pnlButton.Enabled = True
                frm.Cursor =  Cursors.Default
                btnCheck.Enabled = True
            End Try
        End If
    End Sub
#End Region

#Region "CheckStart (asycn)"
    Private Delegate Function CheckCallback() As Q_LibraryVersionDataTable
    ''' <summary>
    ''' Runs on a worker thread, so every control change goes through the Invoke-based helpers. It
    ''' builds the inventory of installed versions and sends it, with the credentials, to the web
    ''' service Check call. That call returns the list of available updates.
    ''' </summary>
    Public Function CheckStart() As Q_LibraryVersionDataTable
        Dim retDT As New Q_LibraryVersionDataTable
        Try
            lblActionText("Generazione elenco entità installate, attendere...")
            ' GetEntityCurrent logs its own errors and does not rethrow them, so the table sent
            ' may be partial or empty.
            Dim DT_LV As LibraryVersionDataTable = GetEntityCurrent()
            ' After the inventory the bar is reset and switched to marquee, because the web call
            ' reports no progress.
            pbValue(0)
            pbStyle(ProgressBarStyle.Marquee)
            DoEvents()

            lblActionText("Invio richiesta elenco aggiornamenti...")
            DoEvents()
            retDT = My.WebServices.WS_EntityUpdate.Check(Rules.Options.Username, Rules.Options.Password, DT_LV)
        Catch ex As Exception
            ' The error is logged and the bar is put back to Blocks. It is then rethrown, so
            ' EndInvoke in CheckEnd raises it again.
            EventLog1.WriteEntry("Aggiornamenti: " & ex.Message, EventLogEntryType.Error)
            pbStyle(ProgressBarStyle.Blocks)
            Throw
        End Try

        Return retDT
    End Function
    ''' <summary>
    ''' Completion callback, running on the worker thread. EndInvoke either returns the table or
    ''' rethrows the exception from CheckStart. In both cases the Finally unlocks the UI.
    ''' </summary>
    Private Sub CheckEnd(ByVal ar As IAsyncResult)
        Try
            Dim del As CheckCallback = DirectCast(ar.AsyncState, CheckCallback)
            Dim DT_LV As Q_LibraryVersionDataTable = del.EndInvoke(ar)
            ' CheckUpdateForm moves itself onto the UI thread. Invoke waits for it to finish, so
            ' the list is filled before CheckFinally runs.
            CheckUpdateForm(DT_LV)
        Catch ex As Exception
            ' Shown on the UI thread: CheckEnd runs on the check's worker thread.
            Me.Invoke(New Action(Sub() MessageBox.Dialog.Show(ex)))
        Finally
            ' Runs after CheckUpdateForm has finished, so "Pronto" replaces the "processing" text.
            CheckFinally()
        End Try
    End Sub
#End Region

#Region "CheckUpdateForm (UI)"
    Public Delegate Sub CheckUpdateFormCallback(ByVal DT_LV As Q_LibraryVersionDataTable)
    ''' <summary>
    ''' Fills the list from the returned rows, keeping only those that match the configured update
    ''' type. Called from another thread, it calls itself again on the UI thread with the same
    ''' table.
    ''' </summary>
    Private Sub CheckUpdateForm(ByVal DT_LV As Q_LibraryVersionDataTable)
        If Me.lvLibrary.InvokeRequired Then
            Dim d As New CheckUpdateFormCallback(AddressOf CheckUpdateForm)
            Me.Invoke(d, New Object() {DT_LV})
        Else
            pb.Style = ProgressBarStyle.Blocks
            lblAction.Text = "Elaborazione aggiornamenti ricevuti..."

            'inizializzo
            pb.Maximum = DT_LV.Rows.Count
            ' Maximum is the unfiltered row count, because the bar advances for every row, kept or
            ' not.
            pb.Minimum = 0
            pb.Value = 0

            ' The first four images are the fixed status icons (indexes 0 to 3). Every entity
            ' image is appended after them, so an untouched item always has ImageIndex 4 or more,
            ' and btnDone relies on this.
            imgList.Images.Clear()
            imgList.Images.Add(My.Resources.HD_share)
            imgList.Images.Add(My.Resources.db_download)
            imgList.Images.Add(My.Resources.ok)
            imgList.Images.Add(My.Resources.stop_alt)

            ' The list is emptied first, so items from an earlier check never mix with the new
            ' ones.
            lvLibrary.Items.Clear()
            lvLibrary.BeginUpdate()

            For Each rowDT As Q_LibraryVersionRow In DT_LV
                ' Both keeps every row. Otherwise the row's UpDateType must equal the option's
                ' numeric value; for example, with the option set to Server, client rows are
                ' dropped.
                If Rules.Options.Update = Rules.Options.UpdateType.Both OrElse rowDT.UpDateType = CType(Rules.Options.Update, Short) Then
                    ' One image is added per kept row. The ImageIndex below points at this last
                    ' image.
                    imgList.Images.Add(BytesToImg(rowDT.EntityImage))

                    Dim item As New CheckListViewItem
                    ' Every update starts checked, so confirming installs them all unless the user
                    ' unticks some.
                    item.Checked = True
                    item.ImageIndex = imgList.Images.Count - 1
                    item.IdLibraryVersion = rowDT.IdLibraryVersion
                    item.FileLength = rowDT.FileLength
                    item.FileName = rowDT.FileName
                    item.VersionString = rowDT.Version
                    item.Code = rowDT.EntityCode
                    item.IdType = rowDT.IdType
                    item.UpDateType = rowDT.UpDateType
                    item.EntityName = rowDT.EntityName
                    item.EntityDescription = rowDT.EntityDescription
                    item.EntityNameParent = rowDT.EntityNameParent

                    ' Columns are date, entity name, entity description, update description,
                    ' normalised version, and type label.
                    item.Text = rowDT.DateVersion
                    item.SubItems.Add(rowDT.EntityName)
                    item.SubItems.Add(rowDT.EntityDescription)
                    item.SubItems.Add(rowDT.Description)
                    ' The version text is parsed and printed again, so the column shows a uniform
                    ' format.
                    item.SubItems.Add(Rules.Common.VersionStringToVersion(rowDT.Version).ToString)
                    ' An IdType outside 0 to 5 gets no type column.
                    Select Case rowDT.IdType
                        Case 0 : item.SubItems.Add("DLL")
                        Case 1 : item.SubItems.Add("DB Archivio")
                        Case 2 : item.SubItems.Add("DB Common")
                        Case 3 : item.SubItems.Add("EXE")
                        Case 4 : item.SubItems.Add("SDK")
                        Case 5 : item.SubItems.Add("RPT")
                    End Select

                    lvLibrary.Items.Add(item)
                End If
                ' The bar advances for every row, kept or dropped, matching Maximum = Rows.Count.
                pb.Value += 1
                ' DoEvents on the UI thread lets the form repaint while a long list is being
                ' built.
                DoEvents()
            Next

            ' These counts come from the list, so they reflect the filtered rows.
            lblTitle.Text = "Sono presenti " & lvLibrary.Items.Count & " aggiornamenti"
            lblCount.Text = lvLibrary.Items.Count & " aggiornamenti"
            lvLibrary.EndUpdate()

            ' Install and select buttons are usable only when at least one update is listed.
            btnDone.Enabled = (lvLibrary.Items.Count > 0)

            btnSelectAll.Enabled = (lvLibrary.Items.Count > 0)
            btnDeselectAll.Enabled = (lvLibrary.Items.Count > 0)

            ' This tests the unfiltered count. If rows arrived but were all filtered out, no
            ' message appears, and the title shows 0.
            If DT_LV.Rows.Count = 0 Then
                MessageBox.Dialog.Show("Non sono presenti aggiornamenti.", "Aggiornamenti...", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Information)
            End If

            ' The log records the unfiltered number of rows received.
            m_Logs.InsertLog("Aggiornamenti", "Richiesta aggiornamenti", "Aggiornamenti disponibili: " & DT_LV.Rows.Count, BitmapToBytes(My.Resources.update_small, Drawing.Imaging.ImageFormat.Png), Now)
        End If
    End Sub
#End Region

#Region "CheckFinally"
    Public Delegate Sub CheckFinallyCallback()
    ''' <summary>
    ''' Restores the idle state after every check, whether it succeeded or failed. It tests
    ''' StatusStrip1 to decide whether to marshal.
    ''' </summary>
    Private Sub CheckFinally()
        If Me.StatusStrip1.InvokeRequired Then
            Dim d As New CheckFinallyCallback(AddressOf CheckFinally)
            Me.Invoke(d)
        Else
            lblAction.Text = "Pronto"
            Dim frm As frmMain = ParentForm
            frm.pnlButton.Enabled = True
            frm.Cursor = Cursors.Default
            btnCheck.Enabled = True
        End If
    End Sub
#End Region

#Region "lblAction"
    ' CheckStart runs on a worker thread: its status text is set on the UI thread, as the progress bar is.
    Public Delegate Sub lblActionTextCallback(ByVal text As String)
    ''' <summary>
    ''' Invoke blocks the worker until the label has changed, so status updates appear in the order
    ''' they are called.
    ''' </summary>
    Private Sub lblActionText(ByVal text As String)
        If Me.StatusStrip1.InvokeRequired Then
            Dim d As New lblActionTextCallback(AddressOf lblActionText)
            Me.Invoke(d, New Object() {text})
        Else
            lblAction.Text = text
        End If
    End Sub
#End Region

#Region "ProgressBar"
    Public Delegate Sub pbStyleCallback(ByVal style As ProgressBarStyle)
    ''' <summary>
    ''' Same pattern as lblActionText. Because Invoke is synchronous, style changes take effect in
    ''' call order.
    ''' </summary>
    Private Sub pbStyle(ByVal style As ProgressBarStyle)
        If Me.pb.InvokeRequired Then
            Dim d As New pbStyleCallback(AddressOf pbStyle)
            Me.Invoke(d, New Object() {style})
        Else
            pb.Style = style
        End If
    End Sub
    Public Delegate Sub pbMaximumCallback(ByVal maximum As Integer)
    ''' <summary>
    ''' Must run before values are raised. A ProgressBar rejects a Value above its Maximum with
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub pbMaximum(ByVal maximum As Integer)
        If Me.pb.InvokeRequired Then
            Dim d As New pbMaximumCallback(AddressOf pbMaximum)
            Me.Invoke(d, New Object() {maximum})
        Else
            pb.Maximum = maximum
        End If
    End Sub
    Public Delegate Sub pbValueCallback(ByVal value As Integer)
    ''' <summary>
    ''' The value must lie between Minimum and Maximum. GetEntityCurrent sets the Maximum before it
    ''' starts incrementing.
    ''' </summary>
    Private Sub pbValue(ByVal value As Integer)
        If Me.pb.InvokeRequired Then
            Dim d As New pbValueCallback(AddressOf pbValue)
            Me.Invoke(d, New Object() {value})
        Else
            pb.Value = value
        End If
    End Sub
#End Region

#Region "btnSelectAll_LinkClicked"
    Private Sub btnSelectAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSelectAll.LinkClicked
        Try

            ' The loop variable casts each item to CheckListViewItem, which works because
            ' CheckUpdateForm adds only that type.
            For Each item As CheckListViewItem In Me.lvLibrary.Items
                item.Checked = True
            Next

        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region

#Region "btnDeselectAll_LinkClicked"
    Private Sub btnDeselectAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDeselectAll.LinkClicked
        Try
            ' Unticked items are skipped by btnDone, so this leaves nothing to install.
            For Each item As CheckListViewItem In Me.lvLibrary.Items
                item.Checked = False
            Next
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region

#End Region

#Region "Get Entity Current"
    ''' <summary>
    ''' Builds the inventory of installed versions that the server compares against. A first pass
    ''' sizes the progress bar and a second pass adds the rows. Client mode adds two fixed
    ''' executable rows plus one per registry key in Librarys. Server mode adds the common
    ''' databases, one Setting row, and each archive template in Empty. Errors are logged, and the
    ''' rows gathered so far are returned.
    ''' </summary>
    Private Function GetEntityCurrent() As LibraryVersionDataTable
        Dim retDT As New LibraryVersionDataTable
        Try
            pbValue(0)
            If Rules.Options.Update = Rules.Options.UpdateType.Client Or Rules.Options.Update = Rules.Options.UpdateType.Both Then
                ' Resets the Maximum to the two fixed rows, then adds one per library; for
                ' example, five registry keys give a Maximum of 7.
                pbMaximum(2)
                pbMaximum(pb.Maximum + Rules.Options.Librarys.Count)
            End If
            If Rules.Options.Update = Rules.Options.UpdateType.Server Or Rules.Options.Update = Rules.Options.UpdateType.Both Then
                Dim DIserverPath As New DirectoryInfo(Rules.Options.ServerPath)
                Dim DIcommonPath As New DirectoryInfo(Path.Combine(DIserverPath.FullName, "Common"))
                Dim DIemptyPath As New DirectoryInfo(Path.Combine(DIserverPath.FullName, "Empty"))

                ' The Common count includes Setting.mdb if it exists. The loop below skips that
                ' file but adds a separate Setting row, so the two balance and the bar ends at its
                ' Maximum.
                pbMaximum(pb.Maximum + DIcommonPath.GetFiles("*.mdb").Length)
                pbMaximum(pb.Maximum + DIemptyPath.GetFiles("*.mdb").Length)
            End If

            'Genero DT
            If Rules.Options.Update = Rules.Options.UpdateType.Client Or Rules.Options.Update = Rules.Options.UpdateType.Both Then
                Dim rowDT As LibraryVersionRow
                rowDT = CType(retDT.NewRow, LibraryVersionRow)
                rowDT.DateVersion = Microsoft.VisualBasic.Today
                rowDT.Description = "WelleVel"
                rowDT.EntityName = "WelleVel"
                ' Both fixed rows are reported with IdType 3, the SDK row included.
                rowDT.IdType = 3 'EXE
                rowDT.UpDateType = Rules.Options.UpdateType.Client 'Libreria entity (client) 
                rowDT.Version = Rules.Options.WelleVel_Version
                retDT.Rows.Add(rowDT)
                pbValue(pb.Value + 1)

                rowDT = CType(retDT.NewRow, LibraryVersionRow)
                rowDT.DateVersion = Microsoft.VisualBasic.Today
                rowDT.Description = "WelleVel_SDK"
                rowDT.EntityName = "WelleVel_SDK"
                rowDT.IdType = 3 'EXE
                rowDT.UpDateType = Rules.Options.UpdateType.Client 'Libreria entity (client) 
                rowDT.Version = Rules.Options.WelleVel_SDK_Version
                retDT.Rows.Add(rowDT)
                pbValue(pb.Value + 1)

                ' Each registry key yields one DLL row. EntityName is the last segment of the key
                ' path; for example, a key ending in "\Library\Foo" gives "Foo". Description and
                ' Version come from the key's values.
                For Each item As RegistryKey In Rules.Options.Librarys
                    rowDT = CType(retDT.NewRow, LibraryVersionRow)
                    rowDT.DateVersion = Microsoft.VisualBasic.Today
                    rowDT.Description = item.GetValue("Description")
                    rowDT.EntityName = Split(item.Name, "\")(Split(item.Name, "\").Length - 1)
                    rowDT.IdType = 0 'DLL
                    rowDT.UpDateType = Rules.Options.UpdateType.Client 'Libreria entity (client) 
                    rowDT.Version = item.GetValue("Version")
                    retDT.Rows.Add(rowDT)
                    pbValue(pb.Value + 1)
                Next
            End If

            If Rules.Options.Update = Rules.Options.UpdateType.Server Or Rules.Options.Update = Rules.Options.UpdateType.Both Then
                Dim DIserverPath As New DirectoryInfo(Rules.Options.ServerPath)
                Dim DIcommonPath As New DirectoryInfo(Path.Combine(DIserverPath.FullName, "Common"))
                Dim DIemptyPath As New DirectoryInfo(Path.Combine(DIserverPath.FullName, "Empty"))

                'prendo l'ultimo aggiornamento (EntityName; versione; tipoDato)
                Dim rowDT As LibraryVersionRow
                ' COMMON
                For Each fiTmp As FileInfo In DIcommonPath.GetFiles("*.mdb")
                    ' Setting.mdb is left out here and reported once, below, through the Setting
                    ' connection type.
                    If fiTmp.Name <> "Setting.mdb" Then
                        rowDT = CType(retDT.NewRow, LibraryVersionRow)
                        rowDT.DateVersion = Microsoft.VisualBasic.Today
                        rowDT.Description = Path.GetFileNameWithoutExtension(fiTmp.FullName)
                        rowDT.EntityName = Path.GetFileNameWithoutExtension(fiTmp.FullName)
                        rowDT.IdType = 2          'DB common
                        rowDT.UpDateType = Rules.Options.UpdateType.Server 'Libreria server
                        ' The version is read from the database itself, through a Common
                        ' connection on this file.
                        rowDT.Version = Rules.DB.VersionString(Rules.DataAccess.ConnectionType.Common, fiTmp.Name)
                        retDT.Rows.Add(rowDT)
                        pbValue(pb.Value + 1)
                    End If
                Next

                'SETTING
                rowDT = CType(retDT.NewRow, LibraryVersionRow)
                rowDT.DateVersion = Microsoft.VisualBasic.Today
                rowDT.Description = "Setting"
                rowDT.EntityName = "Setting"
                rowDT.IdType = 2          'DB setting
                rowDT.UpDateType = Rules.Options.UpdateType.Server 'Libreria server
                ' The Setting row passes an empty file name, relying on the connection type alone.
                rowDT.Version = Rules.DB.VersionString(Rules.DataAccess.ConnectionType.Setting, String.Empty)
                retDT.Rows.Add(rowDT)
                pbValue(pb.Value + 1)

                ' EMPTY (ARCHIVE)
                For Each fiTmp As FileInfo In DIemptyPath.GetFiles("*.mdb")
                    rowDT = CType(retDT.NewRow, LibraryVersionRow)
                    rowDT.DateVersion = Microsoft.VisualBasic.Today
                    rowDT.Description = Path.GetFileNameWithoutExtension(fiTmp.FullName)
                    rowDT.EntityName = Path.GetFileNameWithoutExtension(fiTmp.FullName)
                    rowDT.IdType = 1          'DB Archivio
                    rowDT.UpDateType = Rules.Options.UpdateType.Server 'Libreria server
                    rowDT.Version = Rules.DB.VersionString(Rules.DataAccess.ConnectionType.Archive, fiTmp.Name)
                    retDT.Rows.Add(rowDT)
                    pbValue(pb.Value + 1)
                Next

            End If
        Catch ex As Exception
            ' Errors are not rethrown, so CheckStart still sends whatever rows were added before
            ' the failure.
            EventLog1.WriteEntry("Generate Entity Current: " & ex.Message, EventLogEntryType.Error)
        End Try
        Return retDT
    End Function
#End Region

#Region "Add UpDate"
    ''' <summary>
    ''' After confirmation, creates a recovery point, then downloads and installs every checked,
    ''' untouched item in list order, showing progress through each item's icon. One item's failure
    ''' is logged and marked on that item, and the loop moves on. At the end the UI is unlocked and,
    ''' if the loop finished, a fresh check is run.
    ''' </summary>
    Private Sub btnDone_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDone.LinkClicked
        Dim frm As frmMain = ParentForm
        Dim recheck As Boolean = False
        Try
            Dim result As DialogResult = MessageBox.Dialog.Show("Procedere con il download e l'installazione degli aggiornamenti?" & vbNewLine & vbNewLine & _
                                                        "Non spegnere il PC durante la fase di installazione.", _
                                                        "Installazione...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                frm.pnlButton.Enabled = False
                frm.Cursor =  Cursors.WaitCursor

                btnDone.Enabled = False
                btnCheck.Enabled = False

                btnSelectAll.Enabled = False
                btnDeselectAll.Enabled = False

                'Creo un punto di ripristino
                lblAction.Text = "Creazione punto di ripristino in corso..."
                ' Lets the label repaint before the recovery point call, which blocks the UI
                ' thread.
                System.Windows.Forms.Application.DoEvents()
                m_Logs.InsertLog("Aggiornamenti", "Punto di ripristino", "Creazione...", BitmapToBytes(My.Resources.recovery, Drawing.Imaging.ImageFormat.Png), Now)
                ' The recovery point is made before any file or database is changed.
                Rules.Common.RecoveryPointCreate()

                pbAction.Visible = True
                pbAction.Value = 0

                'Inizializzo le variabili
                Dim UsrCurrent As String = Rules.Options.Username
                Dim PwdCurrent As String = Rules.Options.Password
                ' Counts down the remaining updates. Its value is shown in lblCount before each
                ' item starts.
                Dim CountCurrent As Integer = lvLibrary.CheckedItems.Count
                pb.Value = 0
                ' The bar advances only on success, so failed items leave it short of its Maximum.
                pb.Maximum = lvLibrary.CheckedItems.Count
                m_Logs.InsertLog("Aggiornamenti", "Installazione aggiornamenti", "Aggiornamenti " & CountCurrent & " su " & lvLibrary.Items.Count & " disponibili", BitmapToBytes(My.Resources.update_small, Drawing.Imaging.ImageFormat.Png), Now)
                For Each item As CheckListViewItem In lvLibrary.Items
                    If item.Checked Then
                        ' Status icons 0 to 3 are set as an item is processed, so only items still
                        ' showing their entity image (index 4 or more) are installed.
                        If item.ImageIndex > 3 Then
                            Try
                                lblCount.Text = CountCurrent & " su " & lvLibrary.Items.Count & " aggiornamenti"
                                lblAction.Text = "Download dell'entità: " & item.SubItems(1).Text & " in corso..."
                                ' The icon moves from 0 while downloading, to 1 while installing,
                                ' to 2 when done.
                                item.ImageIndex = 0
                                ' Runs on the UI thread. The form stays responsive only through
                                ' the DoEvents call in Download_Read.
                                Dim ms As System.IO.MemoryStream = Download(item.IdLibraryVersion, item.FileLength)
                                lblAction.Text = "Installazione dell'entità: " & item.SubItems(1).Text & " in corso..."
                                item.ImageIndex = 1
                                Install(item, ms, UsrCurrent, PwdCurrent)
                                item.ImageIndex = 2
                                pb.Value += 1
                                CountCurrent -= 1
                            Catch ex As Exception
                                EventLog1.WriteEntry("Install EntityName=" & item.EntityName & " Type=" & item.IdType & ": " & ex.Message, EventLogEntryType.Error)
                                item.ImageIndex = 3
                                item.ToolTipText = ex.Message
                            End Try
                        End If
                    End If
                Next

                ' Set only when the loop completes. A failure in the confirmation or the recovery
                ' point skips the recheck.
                recheck = True
            End If
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
            btnDone.Enabled = True
        Finally
            lblAction.Text = "Pronto"
            frm.pnlButton.Enabled = True
            frm.Cursor =  Cursors.Default
            btnCheck.Enabled = True
            btnDone.Enabled = True

            btnSelectAll.Enabled = True
            btnDeselectAll.Enabled = True

            pbAction.Visible = False
        End Try
        ' The new check starts after the page is given back, so that it keeps it disabled until it ends.
        If recheck Then Check()
    End Sub
#End Region

#Region "Download"
    ''' <summary>
    ''' Builds the download query from the update id and the username, and returns the whole
    ''' response as a MemoryStream. The bar's Maximum is set to the expected size, so the Read
    ''' events fill it.
    ''' </summary>
    Private Function Download(ByVal IdLibraryVersion As Integer, ByVal FileLength As Integer) As System.IO.MemoryStream
        pbAction.Value = 0
        pbAction.Maximum = FileLength
        Dim HTTP As New xPlanToolkit.Net.HTTP
        ' A new HTTP object, with its own handler, is created for each download.
        AddHandler HTTP.Read, AddressOf Download_Read
        Return HTTP.HTTP_DownloadFile(My.Settings.UpdateServerUrl & "page/_utility/action.aspx?" & _
                                      "type=LIBRARYVERSION" & _
                                      "&IdLibraryVersion=" & IdLibraryVersion & _
                                      "&usr=" & Rules.Options.Username)
    End Function
    Private Sub Download_Read(ByVal bytesRead As Integer)
        Try
            ' Clamps the bar at its Maximum. For example, with Maximum 1000 and Value 900, a read
            ' of 200 sets 1000 rather than 1100, which would throw.
            If pbAction.Value + bytesRead <= pbAction.Maximum Then
                pbAction.Value += bytesRead
            Else
                pbAction.Value = pbAction.Maximum
            End If
            ' Errors are ignored, so a progress display problem never interrupts a download.
            DoEvents()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Silent Update"
    Private Sub Install(ByVal item As CheckListViewItem, ByVal ms As System.IO.MemoryStream, ByVal usr As String, ByVal pwd As String)
        ' A value outside Client and Server installs nothing, yet btnDone still marks the item as
        ' done.
        Select Case item.UpDateType
            Case Rules.Options.UpdateType.Client : InstallClient(item, ms)
            Case Rules.Options.UpdateType.Server : InstallServer(item, ms, usr, pwd)
        End Select
    End Sub
    ''' <summary>
    ''' Writes the downloaded bytes to disk according to IdType. DLLs go into Library, or into
    ''' Library plus the parent subfolder; EXE and SDK files go into the program folder. Other types
    ''' do nothing here.
    ''' </summary>
    Private Sub InstallClient(ByVal item As CheckListViewItem, ByVal ms As System.IO.MemoryStream)
        Select Case item.IdType
            Case 0 'DLL
                Dim DIinstall As DirectoryInfo
                If item.EntityNameParent = String.Empty Then
                    DIinstall = New DirectoryInfo(Path.Combine(Rules.Options.WelleVel_DirectoryPath, "Library"))
                Else
                    DIinstall = New DirectoryInfo(Path.Combine(Path.Combine(Rules.Options.WelleVel_DirectoryPath, "Library"), item.EntityNameParent))
                    If Not DIinstall.Exists Then DIinstall.Create()
                End If

                ' Records whether the file is new before it is overwritten. Only new DLLs get the
                ' admin permission after registration.
                Dim load As Boolean = Not File.Exists(Path.Combine(DIinstall.FullName, item.FileName))
                ' File.Create truncates an existing file. WriteTo copies the whole buffer
                ' regardless of the stream's Position.
                Using fs As FileStream = File.Create(Path.Combine(DIinstall.FullName, item.FileName))
                    ms.WriteTo(fs)
                    fs.Flush()
                End Using
                m_Logs.InsertLog(item.EntityName, "Installazione DLL", item.EntityDescription, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)

                ' Registration runs for every DLL install, whether the file is new or replaced.
                Rules.Common.Register(item.EntityName, item.EntityNameParent, item.EntityDescription, item.VersionString, item.Code)

                If load Then
                    m_Logs.InsertLog(item.EntityName, "Registrazione", item.EntityDescription, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)
                    ' A permission failure is only logged, so the DLL still counts as installed.
                    Try : Rules.DB.SetSettingAdminPermission(item.EntityName)
                    Catch ex As Exception
                        EventLog1.WriteEntry("SetSettingAdminPermission EntityName=" & item.EntityName & " Type=" & item.IdType & ": " & ex.Message, EventLogEntryType.Error)
                    End Try

                End If
            Case 3 'EXE
                Dim DIinstall As New DirectoryInfo(Rules.Options.WelleVel_DirectoryPath)
                Using fs As FileStream = File.Create(Path.Combine(DIinstall.FullName, item.FileName))
                    ms.WriteTo(fs)
                    fs.Flush()
                End Using
                m_Logs.InsertLog(item.EntityName, "Installazione EXE", item.EntityDescription, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)
            Case 4 'SDK
                Dim DIinstall As New DirectoryInfo(Rules.Options.WelleVel_DirectoryPath)
                Using fs As FileStream = File.Create(Path.Combine(DIinstall.FullName, item.FileName))
                    ms.WriteTo(fs)
                    fs.Flush()
                End Using
                m_Logs.InsertLog(item.EntityName, "Installazione SDK", item.EntityDescription, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)
        End Select
    End Sub
    ''' <summary>
    ''' Installs server-side items under ServerPath, which uses the subfolders Common, Empty
    ''' (archive templates), Data (one folder per archive) and Report.
    ''' </summary>
    Private Sub InstallServer(ByVal item As CheckListViewItem, ByVal ms As System.IO.MemoryStream, ByVal usr As String, ByVal pwd As String)
        Dim DIserverPath As New DirectoryInfo(Rules.Options.ServerPath)
        Dim DIcommonPath As New DirectoryInfo(Path.Combine(DIserverPath.FullName, "Common"))
        Dim DIemptyPath As New DirectoryInfo(Path.Combine(DIserverPath.FullName, "Empty"))
        Dim DIarchivePath As New DirectoryInfo(Path.Combine(DIserverPath.FullName, "Data"))

        Select Case item.IdType
            Case 1 'DB Archivio
                ' The template in Empty is always overwritten. Then each archive folder in Data
                ' either receives a copy, if the file is missing, or gets the update's SQL plus a
                ' new version stamp.
                Dim fsdb As FileStream = File.Create(Path.Combine(DIemptyPath.FullName, item.FileName))
                ms.WriteTo(fsdb)
                fsdb.Flush()
                fsdb.Close()
                m_Logs.InsertLog(item.EntityName, "Installazione DB Archivio", item.EntityDescription, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)

                For Each DIarchive As DirectoryInfo In DIarchivePath.GetDirectories
                    If Not File.Exists(Path.Combine(DIarchive.FullName, item.FileName)) Then
                        ' OpenWrite creates the file here, since its absence was just checked.
                        fsdb = File.OpenWrite(Path.Combine(DIarchive.FullName, item.FileName))
                        ms.WriteTo(fsdb)
                        fsdb.Flush()
                        fsdb.Close()
                    Else
                        ' The archive folder's name identifies which archive the connection opens.
                        SqlCommand(usr, pwd, item, ConnectionType.Archive, DIarchive.Name)
                        SetVersionDB(item, ConnectionType.Archive, DIarchive.Name)
                    End If
                Next
            Case 2 'DB Common
                ' A missing common database is written as delivered. An existing one is upgraded
                ' in place with SQL and a version stamp instead.
                If Not File.Exists(Path.Combine(DIcommonPath.FullName, item.FileName)) Then
                    Dim DBfs As FileStream = File.OpenWrite(Path.Combine(DIcommonPath.FullName, item.FileName))
                    ms.WriteTo(DBfs)
                    DBfs.Flush()
                    DBfs.Close()
                    m_Logs.InsertLog(item.EntityName, "Installazione DB Common", item.EntityDescription, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)
                Else
                    Dim type As ConnectionType = ConnectionType.Common
                    ' Setting.mdb sits in Common but is opened through its own connection type.
                    If item.FileName = "Setting.mdb" Then type = ConnectionType.Setting

                    SqlCommand(usr, pwd, item, type)
                    SetVersionDB(item, type)
                End If

            Case 5 'RPT
                Dim DIinstall As DirectoryInfo
                If item.EntityNameParent = String.Empty Then
                    ' Reports go to Report\EntityName, or Report\Parent\EntityName when a parent
                    ' is set. The folder is created if missing.
                    DIinstall = New DirectoryInfo(Path.Combine(Path.Combine(Rules.Options.ServerPath, "Report"), item.EntityName))
                Else
                    DIinstall = New DirectoryInfo(Path.Combine(Path.Combine(Path.Combine(Rules.Options.ServerPath, "Report"), item.EntityNameParent), item.EntityName))
                End If
                If Not DIinstall.Exists Then DIinstall.Create()
                Using fs As FileStream = File.Create(Path.Combine(DIinstall.FullName, item.FileName))
                    ms.WriteTo(fs)
                    fs.Flush()
                End Using
                m_Logs.InsertLog(item.EntityName, "Installazione Report", item.EntityDescription, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)
        End Select

    End Sub
#End Region

#Region "SQL Command (DB Archive + DB Common)"
    ''' <summary>
    ''' Fetches this update's SQL statements from the web service and runs them all in one
    ''' transaction on the target database. Any failure rolls everything back and rethrows, so
    ''' btnDone marks the item failed and SetVersionDB is not reached. With no statements, no
    ''' connection is opened at all.
    ''' </summary>
    Private Sub SqlCommand(ByVal usr As String, ByVal pwd As String, ByVal item As CheckListViewItem, ByVal type As ConnectionType, Optional ByVal ArchiveName As String = "")
        Dim DTcmd As LibraryVersionSQLDataTable = My.WebServices.WS_EntityUpdate.GetSQLCommand(usr, pwd, item.IdLibraryVersion)

        If DTcmd.Rows.Count > 0 Then
            Dim cmdCon As New Rules.DataAccess.CommandConnection(type, item.FileName, ArchiveName)
            Try
                For Each row As LibraryVersionSQLRow In DTcmd
                    Rules.DataAccess.cmdCommand(row.SQLCommand, cmdCon)
                    ' Each statement is logged as it runs, before the commit. After a rollback the
                    ' log still lists the statements that ran before the failure.
                    m_Logs.InsertLog(item.EntityName, "Aggiornamento DB " & ArchiveName, row.SQLCommand, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)
                Next
                cmdCon.Transaction.Commit()
            Catch
                cmdCon.Transaction.Rollback()
                Throw
            Finally
                cmdCon.Connection.Close()
            End Try
        End If
    End Sub
#End Region

#Region "SetVersionDB Command (DB Archive + DB Common + Setting)"
    ''' <summary>
    ''' Stamps the target database with the update's version, as four settings written in one
    ''' transaction. System.Version reports -1 for a build or revision the text does not contain. It
    ''' runs only after SqlCommand has succeeded.
    ''' </summary>
    Private Sub SetVersionDB(ByVal item As CheckListViewItem, ByVal type As ConnectionType, Optional ByVal ArchiveName As String = "")
        Dim cmdCon As New Rules.DataAccess.CommandConnection(type, item.FileName, ArchiveName)


        Dim vers As Version = Rules.Common.VersionStringToVersion(item.VersionString)

        Try
            Rules.DB.SetSetting("VersionMajor", vers.Major, cmdCon)
            Rules.DB.SetSetting("VersionMinor", vers.Minor, cmdCon)
            Rules.DB.SetSetting("VersionBuild", vers.Build, cmdCon)
            Rules.DB.SetSetting("VersionRevision", vers.Revision, cmdCon)

            cmdCon.Transaction.Commit()
        Catch
            cmdCon.Transaction.Rollback()
            Throw
        Finally
            cmdCon.Connection.Close()
        End Try

        ' Logged only after a successful commit, because a failure is rethrown before this line.
        m_Logs.InsertLog(item.EntityName, "Aggiornamento versione DB " & ArchiveName, item.EntityDescription, BitmapToBytes(imgList.Images(item.ImageIndex), Drawing.Imaging.ImageFormat.Png), Now)
    End Sub

#End Region

End Class
