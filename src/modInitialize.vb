Imports eBay.Service.Util
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.Win32
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports System.IO
Imports System.IO.Path
Imports System.Net

Imports System.Reflection
Imports ADODB
Imports System.Deployment.Application
Imports System.Windows.Forms


''' <summary>
''' Runs application start-up in two stages and keeps the local database schema current. The first
''' stage picks the data folder, copies layout files, lets a ClickOnce install swap in a newer
''' shipped database, compacts and opens the shared [Global].cnn, builds a fresh API context, and
''' then walks the numbered schema steps before the licence check and the first-user forms. The
''' second stage takes a context from its caller, loads the current user into globals and into the
''' context, checks token expiry, measures the server clock offset, and refreshes site and store
''' data. The module field Context carries the API context between these methods, and every query
''' here needs the shared connection to be open first. The schema steps record their progress in the
''' DatabaseVersion table and raise flags such as resetCategoriesRequired for later code to read.
''' </summary>
Module modInitialize
    ''' <summary>
    ''' Module-wide API context. InitializeAPI replaces it with a new object, frmNewUser may hand
    ''' back a different one, and GetUserInfo and the upgrade steps read it or fill it in. Its value
    ''' at any moment therefore depends on which of these ran last.
    ''' </summary>
    Dim Context As ApiContext = Nothing
    ''' <summary>
    ''' Raised by the schema steps for versions 69, 72 and 76 when they run during this start.
    ''' Nothing in this module sets it back to False, so once raised it stays True for the rest of
    ''' the process.
    ''' </summary>
    Public resetCategoriesRequired As Boolean

    ''' <summary>
    ''' First start-up stage. Picks the data folder, prepares layouts and the database file, opens
    ''' the shared connection, and runs schema upgrades, the licence check and first-user setup.
    ''' Context ends up in cContext.Context for later code.
    ''' </summary>
    Function InitialStartup() As Boolean

        Dim bRet As Boolean
        ' Reused for two checks in turn: first the licence result, then whether the Users table
        ' has any row.
        Dim LoadOK As Boolean = False


        ' Only the folder choice and the shortcut call are inside this Try. Folder creation,
        ' layout copying and all database work below run outside it.
        Try
            ' ClickOnce installs keep their database under the deployment data folder. Any other
            ' start uses the fixed folder below.
            If ApplicationDeployment.IsNetworkDeployed = True Then
                'running from CD or a click once install
                [Global].DatabaseDir = ApplicationDeployment.CurrentDeployment.DataDirectory & "\Database"
                ' On network-deployed starts the shortcut call comes before any folder or database
                ' work, and it receives True on every such start.
                cShortcut.CreateShortCut(True) 'regardless of whether already installed or not 
            Else
                ' IsNetworkDeployed is False for any start that is not through ClickOnce,
                ' including a run straight from a build folder, so all of those starts share this
                ' one fixed folder.
                [Global].DatabaseDir = "c:\DalriRaData"
            End If

        Catch ex As Exception
            ' On an error DatabaseDir keeps whatever value it had before, and start-up carries on.
            MsgBox2.MsgBox3(ex.Message, "frmMain - Get Database Directory", MsgBox2.MsgType.ProgramError)

        End Try

        ' The chosen folder is logged at start-up priority, so the start-up log shows which of the
        ' two paths was taken on this run.
        cLog.LogError("Database Dir = " & [Global].DatabaseDir, cLog.LogPriorityType.StartupLog)

        ' The folders must exist before layouts are copied into them and before the database files
        ' are used.
        [Global].CreateAllDirectories()
        ' Copies only layouts that are missing from the data folder, so files already there are
        ' never overwritten.
        CopyAllLabelsInvoices()
        ' Must run before cnn is opened on the working file. On a ClickOnce install it may replace
        ' that file.
        CheckDatabaseVersion()
        ' This runs after CheckDatabaseVersion, which builds its own strings from the bare
        ' ConnString prefix. Because &= appends, this line must run only once per process, or the
        ' path would be added twice.
        [Global].ConnString &= [Global].DatabaseDir & "\dalrira.mdb"
        ' The shipping database path is appended to its own prefix under the same once-per-process
        ' rule as ConnString above. This module never opens a connection to that file.
        [Global].ConnStringShipping &= [Global].DatabaseDir & "\aspostage.mdb"
        ' Compaction runs while nothing has the file open. The shared connection is opened only on
        ' the next line. An .mdb cannot be compacted while a connection holds it.
        DatabaseAdmin.CompactDatabase([Global].DatabaseDir & "\dalrira.mdb")
        ' Every later query in this module runs on this shared connection.
        [Global].cnn.Open([Global].ConnString)


        ' InitializeAPI copies SiteCode into the context, so it needs a value here. The account
        ' dialog or the stored user later replaces it.
        SiteCode = SiteCodeType.US

        ' Creates the context before the upgrade steps. Step 17 gives it to cShippingCalculator.
        InitializeAPI()
        ' Needs cnn open. Sets resetCategoriesRequired, updateShipToLocations and upgradeListings
        ' when the matching steps run.
        CheckCreateDBEntries()
        ' CheckEULA gives False when the licence was not agreed. It also leaves cEULA.SiteId and
        ' cEULA.eBayUserName set, and the account dialog reads those below.
        LoadOK = cEULA.CheckEULA()

        If LoadOK = False Then
            ' Application.Exit asks the message loops to close and then returns here.
            Application.Exit() 'EULA not agreed
        End If

        ' An empty Users table means first run, which goes through account creation, preferences
        ' and initial setup.
        LoadOK = CheckUsersPresent()

        ' The first-run path shows up to three forms in this order: account creation, initial
        ' preferences, and initial setup only when Categories is empty. Each form is modal, so the
        ' next one opens only after the previous one closes.
        If LoadOK = False Then
            'Run New User Code
            Dim frmNU As New frmNewUser

            ' A SiteId above -1 means the licence step recorded a site and account name, so the
            ' dialog starts with them filled in.
            If cEULA.SiteId > -1 Then
                frmNU.SiteId = cEULA.SiteId
                frmNU.eBayUserName = cEULA.eBayUserName
            End If

            ' On a first run the dialog receives the context InitializeAPI just built. Its site is
            ' still the US value set above.
            frmNU.Context = Context
            ' ShowDialog blocks until the form closes. DialogResult is read afterwards to decide
            ' whether start-up goes on.
            frmNU.ShowDialog()

            If frmNU.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                ' Cancelling account creation ends start-up here with False. This happens before
                ' the context is published to cContext and before the tidy step runs.
                Return False
            End If
            ' The dialog may return a different context, and SiteCode follows its site.
            Context = frmNU.Context
            SiteCode = Context.Site
            ' The form is disposed only after its Context has been copied into the module field
            ' and SiteCode has been updated.
            frmNU.Dispose()

            ' Initial preferences follow account creation. Whatever the dialog returns, start-up
            ' carries on once it closes.
            Dim fprefs As New frmInitialPreferences
            fprefs.ShowDialog()
            If fprefs.DialogResult = System.Windows.Forms.DialogResult.OK Then
            End If
            fprefs.Dispose()
            ' 0 means Categories has no rows or could not be read. In that case the initial setup
            ' form runs.
            If checkDataAlreadyThere() = 0 Then
                ' The setup form gets the context returned by the account dialog, so its work uses
                ' the new account and that account's site.
                Dim frm As New frmInitialSetup
                frm.context = Context
                frm.ShowDialog()
                frm.Dispose()
            End If

        End If
        ' Published on both paths, so other code sees the context whether or not the new-user
        ' forms ran.
        cContext.Context = Context

        ' Tidy errors are swallowed so start-up continues.
        Try

            ' The tidy step runs on both the first-run path and the returning-user path. It runs
            ' after the context is published, while the shared connection is still open.
            Dim dbTidy As New cDBTidy
            dbTidy.TidyDB()

        Catch ex As Exception

        End Try


        ' Every path that reaches this line returns True. Only a cancelled account dialog returns
        ' False earlier.
        Return True


    End Function

    ''' <summary>
    ''' Returns the row count of Categories. An empty table, a missing table or any other error
    ''' gives 0.
    ''' </summary>
    Private Function checkDataAlreadyThere() As Integer
        ' A new recordset is made for each call. It is closed on the success path, and in the
        ' Catch when it is still open.
        Dim RS As New Recordset
        Dim SQLQuery As String
        Dim iCount As Integer = 0
        Dim oResults As Object

        ' Runs on the shared connection, so InitialStartup must have opened cnn before calling
        ' this.
        RS.ActiveConnection = [Global].cnn

        ' A static cursor is needed for RecordCount to report the real count. A forward-only
        ' cursor reports -1.
        RS.CursorType = CursorTypeEnum.adOpenStatic

        Try
            ' All rows are selected only so that the static cursor can count them. No field value
            ' is read.
            SQLQuery = "Select * from Categories"
            RS.Open(SQLQuery)
            ' On an empty table MoveFirst raises an error. The Catch turns that into 0.
            RS.MoveFirst()
            ' With the static cursor this is the true row count. For example, a table holding 1200
            ' categories gives 1200.
            iCount = RS.RecordCount
            RS.Close()

        Catch ex As Exception
            iCount = 0
            ' Close is tried only when Open succeeded, so a failed Open does not raise a second
            ' error inside the Catch.
            If RS.State = ObjectStateEnum.adStateOpen Then RS.Close()
        End Try
        ' The caller tests only for 0, so any positive count skips the initial setup form.
        Return iCount
    End Function

    ''' <summary>
    ''' Second start-up stage, run with a context. Loads the current user, checks token expiry,
    ''' measures the clock offset from the server, refreshes site data when needed and reads store
    ''' data.
    ''' </summary>
    Function InitializeDalriRa(ByRef intContext As ApiContext) As Boolean


        ' bRes is reused for three results in turn: the new-user check, the token check, and the
        ' updater's check for stale data.
        Dim bRes As Boolean = False

        ' The caller's context replaces the module one. It is written back through the ByRef
        ' parameter at the end, so a context replaced by the account dialog reaches the caller.
        Context = intContext

        ' Scheduling starts each session set to list immediately at the current time.
        ScheduledListing.ListNow = True
        ' Now is local time, so the schedule starts at the local clock reading. It does not use
        ' the server time measured later in this method.
        ScheduledListing.ScheduleListingTime = Now

        ' Must run before GetUserInfo. It copies a pending NewUserID into CurrentUserID, and
        ' GetUserInfo reads that value.
        bRes = CheckForNewUser() 'used simply to update the CurrentUserId properly
        ' Fills the context with the current user's token, account name and site. It also loads
        ' user globals such as the sender address, the watermark flags and the selected label.
        GetUserInfo()

        If Context Is Nothing Then
            ' Returning here leaves intContext exactly as the caller passed it, and none of the
            ' later steps run.
            Return False
        End If
        ' Takes the site from the current user's row, read by GetUserInfo.
        SiteCode = Context.Site

        '        Create a cEbayToken object then execute its getTokenExpiryDate method and 
        '        compare token expiry date with current date and ask the user if they want to try a token update if the 
        '        expiry date is 28 days or less ahead (ie token is near expiry date)
        '        if the expiry date is in the past then 
        '        warn the user the token has expired and to please renew it otherwise they cannot update

        bRes = True


        ' bRes was set True on the line above, so this block is entered on every call that gets
        ' this far. The network test inside decides whether the token is actually checked.
        If bRes = True Then

            ' With no network, the token check is skipped and bRes stays True, so the account
            ' dialog is not shown.
            If My.Computer.Network.IsAvailable Then
                ' cEbayToken works with this context's credentials. The expiry date it returns
                ' decides which of the three branches below runs.
                Dim oToken As New cEbayToken
                Dim dtExpires As Date
                Dim lDaysToExpire As Integer
                Dim mResult As DialogResult
                oToken.context = Context
                dtExpires = oToken.getTokenExpiryDate


                ' TimeSpan.Days drops the fraction toward zero. A token that expires in 12 hours
                ' gives 0 and gets the renew prompt. A token that expired 12 hours ago also gives
                ' 0, not -1. A token counts as expired only once at least a full day has passed.
                lDaysToExpire = (dtExpires - Now).Days
                Dim strMsg As String
                ' Worked examples: an expiry 40 days ahead gives 40 and no prompt. One 10 days
                ' ahead gives the Yes/No prompt. One 3 days past gives -3 and forces renewal.
                If lDaysToExpire < 0 Then
                    MsgBox("Please renew your token now")
                    ' Deleting the token and clearing bRes sends the user through the account
                    ' dialog below to get a new one.
                    oToken.deleteToken()
                    bRes = False
                ElseIf lDaysToExpire <= 28 Then
                    ' The day count goes into the message box title. For example, 10 gives the
                    ' title "Token expires in 10 days".
                    strMsg = "Token expires in " & lDaysToExpire & " days"
                    ' MsgBox returns a MsgBoxResult. Comparing it with DialogResult.Yes below
                    ' works because both enums give Yes the value 6.
                    mResult = MsgBox("Renew Now?", MsgBoxStyle.YesNo, strMsg)
                    ' Answering No keeps the token and leaves bRes True, so the account dialog
                    ' below is skipped.
                    If mResult = DialogResult.Yes Then
                        oToken.deleteToken()
                        bRes = False
                    End If
                End If

            End If
        End If

        ' bRes is False here only when a token was deleted above, either forced by expiry or
        ' chosen at the prompt.
        If bRes = False Then

            ' A new account dialog, set up as in InitialStartup. The licence details are filled in
            ' first and may then be overwritten by the account name already in the context.
            Dim frmNU As New frmNewUser

            If cEULA.SiteId > -1 Then
                frmNU.SiteId = cEULA.SiteId
                frmNU.eBayUserName = cEULA.eBayUserName
            End If

            ' A name already in the context wins over the one the licence step recorded.
            If Context.ApiCredential.eBayAccount.UserName <> "" Then
                frmNU.eBayUserName = Context.ApiCredential.eBayAccount.UserName
            End If

            ' The dialog gets the current context so it can renew the token for the same account.
            frmNU.Context = Context
            frmNU.ShowDialog()

            If frmNU.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                ' Cancelling returns before intContext is written, so the caller keeps the context
                ' it passed in.
                Return False
            End If
            ' From here on, the context and site returned by the dialog replace the earlier ones
            ' for the rest of this method, and they are handed back to the caller at the end.
            Context = frmNU.Context
            SiteCode = Context.Site
            frmNU.Dispose()


        End If


        ' An instance is made for the call, but the context it uses is set on the type on the next
        ' line.
        Dim cGOTime As New GetOfficalTime


        ' The context is assigned on the type, not on cGOTime, and must be set before GetOfficialTime() is
        ' called.
        GetOfficalTime.Context = Context

        Dim dtEbayTime As Date


        ' The server's official time. The clock offset below is measured against it.
        dtEbayTime = cGOTime.GetOfficialTime()
        ' DateDiff returns the second date minus the first, in seconds. Server time 12:00:00 UTC
        ' with a local clock reading 12:00:05 UTC gives 5. A positive value means the local clock
        ' is ahead.
        OfficialTimeDiff = DateDiff(DateInterval.Second, dtEbayTime.ToUniversalTime, Now.ToUniversalTime)

        ' Site data is set up and loaded after the offset is measured and before the updater
        ' checks whether site data is out of date.
        ProjectSetup.SetupData()
        LoadSiteInfo()
        ' The updater works with the same context, which may be the one the account dialog
        ' returned.
        Dim oUpdater As New cUpdater

        oUpdater.Context = Context


        ' True means site data must be refreshed. Update then runs while the progress form is
        ' shown.
        bRes = oUpdater.CheckUpdates
        ' The local IP address is looked up whether or not an update is needed.
        GetMyIPAddress()

        If bRes = True Then

            Dim progress As New frmProgress

            ' Two ControlChars.Lf characters leave a blank line between the heading and the second
            ' line of text.
            progress.MainText = "Communicating with eBay" & ControlChars.Lf & ControlChars.Lf & "Updating eBay Data"
            progress.TitleText = "Update Required"
            ' TopMost keeps the progress form above other windows while the update runs on this
            ' thread.
            progress.TopMost = True

            ShowThreadForm(progress)
            ' Update runs on this thread after ShowThreadForm returns. CloseProgress removes the
            ' form once it finishes.
            oUpdater.Update()
            ' CloseProgress runs only after Update returns. An exception from Update passes to the
            ' caller before this line is reached.
            progress.CloseProgress()


        End If

        'shows current stores if any
        Dim oStores As New cStores
        ' Store data is read with the final context, after any site update above.
        oStores.Context = Context
        ' g_StorePresent holds whatever GetStoresInfoWriteDB reports after it writes the store
        ' data to the database.
        g_StorePresent = oStores.GetStoresInfoWriteDB()

        ' Hands back the context, which may be the one returned by frmNewUser.
        intContext = Context


        ' Any path that gets this far returns True. Only a missing context or a cancelled account
        ' dialog returns False.
        Return True

    End Function

    ''' <summary>
    ''' Copies every .xml layout shipped beside the executable into LabelsInvoicesDir, skipping
    ''' names already there. LabelsInvoicesDir must already exist.
    ''' </summary>
    Private Sub CopyAllLabelsInvoices()
        ' Holds each matching file name in turn, without its folder. The same name is used for
        ' both the source and the target path.
        Dim strFilename As String
        ' Dir returns an empty string when nothing matches, so an empty folder skips the loop.
        strFilename = Dir(Application.StartupPath & "/LabelsInvoices/*.xml")
        While strFilename <> ""
            ' A layout already in the data folder is kept as the user has it. For example, with
            ' a.xml present there and b.xml missing, only b.xml is copied.
            If Not File.Exists([Global].LabelsInvoicesDir & "\" & strFilename) Then
                ' The source path uses forward slashes and the target uses backslashes. Windows
                ' file calls accept both separators.
                File.Copy(Application.StartupPath & "/LabelsInvoices/" & strFilename, [Global].LabelsInvoicesDir & "\" & strFilename)
            End If
            ' Dir() with no argument continues the search begun above. Calling Dir with a pattern
            ' inside this loop would restart it.
            strFilename = Dir()
        End While

    End Sub
    ''' <summary>
    ''' Makes CurrentUserID match CurrentSettings, moving a pending NewUserID into place. Returns
    ''' True when a settings row existed and False when none did. With no settings row it inserts
    ''' one for the first user, if any user exists. Leaves CurrentUserID unset when both tables are
    ''' empty.
    ''' </summary>
    Private Function CheckForNewUser() As Boolean

        ' Set on both branches below before it is returned, so the caller always gets an assigned
        ' value.
        Dim bRet As Boolean

        'Get if a New user has been set as a result of changing token

        Dim RS As New Recordset
        Dim SQLQuery As String
        Dim oResults As Object

        ' Needs the shared connection open, as every query in this module does.
        RS.ActiveConnection = [Global].cnn
        'now check if Current User has to change

        SQLQuery = "Select * from CurrentSettings"
        ' Only EOF and the first row are read, so the default cursor is enough here.
        RS.Open(SQLQuery)

        If Not RS.EOF Then
            ' check to see if New UserId is set as something different from Current User Id

            If RS.Fields("NewUserID").Value <> RS.Fields("CurrentUserID").Value Then

                ' Example: CurrentUserID 2 with NewUserID 5 makes 5 current. Then 5 is written
                ' back, so the next start finds the two ids equal and takes the other branch.
                CurrentUserID = CLng(RS.Fields("NewUserID").Value)
                ' There is no WHERE clause. CurrentSettings is kept as one row, and every row
                ' present gets the new id.
                SQLQuery = "Update CurrentSettings set CurrentUserID=" & CurrentUserID.ToString
                cnn.Execute(SQLQuery, oResults)


            Else
                ' When the ids are equal, the stored current user is kept.
                CurrentUserID = RS.Fields("CurrentUserID").Value
            End If

            bRet = True

        Else


            ' The settings recordset is closed before the same object is reopened on Users.
            RS.Close()
            'There is no CurrentSetting record which means Current User ID has not been set yet.

            ' Check to see if there are any Users in the Users Table, and set CurrentUserID to  NewUserId and insert into table
            SQLQuery = "Select * from Users"
            RS.Open(SQLQuery)
            If Not RS.EOF Then

                ' There is no ORDER BY, so whichever Users row the provider returns first becomes
                ' current.
                CurrentUserID = RS.Fields("UserID").Value
                ' NewUserId is stored equal to CurrentUserId, so the next start takes the matching
                ' branch and keeps this user.
                SQLQuery = "insert into CurrentSettings ([CurrentUserId],[NewUserId]) values (" & CurrentUserID.ToString & "," & CurrentUserID.ToString & ")"
                cnn.Execute(SQLQuery, oResults)

            End If


            ' False tells the caller that no settings row existed before this call, even if one
            ' was just inserted above.
            bRet = False

        End If

        ' Closes whichever query is open at this point: CurrentSettings on the first branch, Users
        ' on the second.
        RS.Close()

        Return bRet

    End Function


    ''' <summary>
    ''' Loads the current user's token, account name, site, sender address, watermark flags and
    ''' selected label into globals and into Context. Context must not be Nothing.
    ''' </summary>
    Sub GetUserInfo()
        ' One recordset is reused for four queries in turn, and each is closed before the next
        ' Open.
        Dim RS As New Recordset
        Dim SQLQuery As String
        Dim oResults As Object

        RS.ActiveConnection = [Global].cnn

        SQLQuery = "Select * from CurrentSettings"
        ' Only the first settings row is read.
        RS.Open(SQLQuery)


        If Not RS.EOF Then

            CurrentUserID = RS.Fields("CurrentUserID").Value
            ' The id is joined into the SQL as a number. For example, CurrentUserID 7 gives
            ' "Select * from Users where UserID=7".
            SQLQuery = "Select * from Users where UserID=" & CurrentUserID.ToString
        Else
            ' Without a settings row, CurrentUserID keeps its earlier value and the first Users
            ' row is used.
            SQLQuery = "Select * from Users"
        End If


        RS.Close()

        ' Opens either the current user's row or, when there is no settings row, the first row of
        ' Users.
        RS.Open(SQLQuery)

        ' With no matching user, the context keeps the token, account name and site it already
        ' had.
        If Not RS.EOF Then


            ' DBNull is tested first so the string comparison below never receives a DBNull value.
            If RS.Fields("Token").Value Is DBNull.Value Then
                Context.ApiCredential.eBayToken = ""
            ElseIf RS.Fields("Token").Value <> "UNSET" Then
                Context.ApiCredential.eBayToken = RS.Fields("Token").Value
            Else
                Context.ApiCredential.eBayToken = ""
            End If
            Context.ApiCredential.eBayAccount.UserName = RS.Fields("UserName").Value
            ' SiteId is stored as a number and is assigned directly as the site code.
            Context.Site = RS.Fields("SiteId").Value
            ' The account name from the same row fills both the context and CurrentUserName, so
            ' the two stay in step.
            CurrentUserName = RS.Fields("UserName").Value

        End If

        RS.Close()

        ' Preferences, the label row and the preference set below are all keyed by CurrentUserID
        ' as it stands after the lookup above.
        SQLQuery = "Select * from UserPreferences where UserID=" & CurrentUserID.ToString
        RS.Open(SQLQuery)

        ' With no preferences row, the sender address and the watermark flags keep their earlier
        ' values.
        If Not RS.EOF Then
            ' A Null sender address leaves gSenderAddress at its earlier value.
            If Not RS.Fields("SenderAddress").Value Is DBNull.Value Then
                gSenderAddress = RS.Fields("SenderAddress").Value
            End If
            ' These columns come from upgrade steps 6 and 72. A Null value would fail the Boolean
            ' assignment, so errors are caught and the earlier flags are kept.
            Try
                UseWatermark = RS.Fields("WatermarkImage").Value
                UseBrightWatermark = RS.Fields("bRedWatermark").Value
            Catch ex As Exception
                ' need an end catch if error as .value will be empty if .open above worked

            End Try

        End If
        RS.Close()


        ' Looks for a label this user chose on an earlier run.
        SQLQuery = "Select * from LabelsInvoices where UserID=" & CurrentUserID.ToString
        RS.Open(SQLQuery)
        If Not RS.EOF Then
            ' If the user has several label rows, only the first one returned is used.
            g_Selected_Label = RS.Fields("LabelName").Value
        Else
            ' need to add a generic one
            Dim colLabelsList As Collection
            ' A user with no label row gets the first label in the list. The row is saved so this
            ' happens only once per user.
            colLabelsList = cLabels.GetLabelsList

            ' An empty label list writes no row and leaves g_Selected_Label unchanged.
            If colLabelsList.Count > 0 Then
                ' The new row is built field by field through cDatabase with the user id and the
                ' label name, then written to LabelsInvoices.
                Dim dbLabel As New cDatabase

                dbLabel.UpdateInit()
                dbLabel.UpdateAdd("UserId", CurrentUserID)
                ' Collection indexes start at 1, so this is the first label.
                dbLabel.UpdateAdd("LabelName", colLabelsList(1))
                dbLabel.CreateWrite("LabelsInvoices")
                ' The global follows the saved row, so later code sees the label just stored.
                g_Selected_Label = colLabelsList(1)


            End If

        End If
        RS.Close()

        ' Admin > Preferences opens on CurrPrefId, which must be a set of this account.
        CurrPrefId = FirstPreferenceId()

        ' GetSoldLastTime takes whatever GetLastCall returns for the GetSold key.
        GetSoldLastTime = GetLastCall("GetSold")


    End Sub

    ''' <summary>
    ''' The current account's first preference set, made with the account (frmNewUser), as Create
    ''' Listing selects it first.
    ''' </summary>
    Function FirstPreferenceId() As Integer
        ' A parameterised command on the shared connection, so the user id is bound as a parameter
        ' and is not joined into the SQL text.
        Dim cmd As New Command
        cmd.ActiveConnection = cnn
        ' Ordered by PreferenceID, so the lowest id comes first. With sets 4, 9 and 12, the result
        ' is 4.
        cmd.CommandText = "Select PreferenceID from Preferences where UserID=? order by PreferenceID"
        ' The single ? is bound to CurrentUserID as an input integer. A size of 0 is accepted for
        ' a fixed-length type such as adInteger.
        cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
        Dim RS As Recordset = cmd.Execute()
        ' Only the first row is read, and assigning to the function name sets the return value.
        ' With no rows for the user, reading the field raises an error to the caller.
        FirstPreferenceId = RS.Fields("PreferenceID").Value
        RS.Close()
    End Function

    ''' <summary>
    ''' Returns True when Users has at least one row.
    ''' </summary>
    Private Function CheckUsersPresent() As Boolean

        Dim bRet As Boolean

        Dim RS As New Recordset
        Dim SQLQuery As String


        RS.ActiveConnection = [Global].cnn

        ' Every row is selected but only EOF is tested, so one user is enough for True.
        SQLQuery = "Select * from Users"
        RS.Open(SQLQuery)

        If Not RS.EOF Then
            bRet = True

        Else
            bRet = False
        End If
        RS.Close()
        Return bRet

    End Function

    ''' <summary>
    ''' Builds a fresh module context with credentials, endpoints and logging. SiteCode must be set
    ''' before the call, because it becomes the context's site.
    ''' </summary>
    Sub InitializeAPI()
        ' Replaces the module Context. Any context held there before is no longer referenced from
        ' this module.
        Context = New ApiContext

        ' Fields are blanked first and filled below, so nothing carries over from a previous
        ' context.
        Context.ApiCredential.ApiAccount.Developer = ""

        Context.ApiCredential.ApiAccount.Application = ""

        Context.ApiCredential.ApiAccount.Certificate = ""
        Context.ApiCredential.eBayAccount.UserName = ""
        Context.ApiCredential.eBayAccount.Password = ""
        Context.ApiCredential.eBayToken = ""

        Context.SoapApiServerUrl = ""
        Context.SignInUrl = ""
        Context.EPSServerUrl = ""
        Context.Version = ""

        ' A new log manager is made for each context, so loggers are not shared with earlier
        ' contexts.
        Context.ApiLogManager = New ApiLogManager
        ' API calls are logged to this fixed path. EnableAPILogging decides whether anything is
        ' written.
        Context.ApiLogManager.ApiLoggerList.Add(New FileLogger("c:\DalriRa\Log\Log.txt", False, False, True))

        ' The setting is copied from EnableAPILogging when the context is built.
        Context.ApiLogManager.EnableLogging = EnableAPILogging

        Context.Site = SiteCode
        ' The SDK timeout is in milliseconds, so 1000000 is 1000 seconds, about 16.7 minutes.
        Context.Timeout = Convert.ToInt32("1000000")

        ' The developer, application and certificate ids come from DEVID, APPID and CERTID,
        ' replacing the blanks set above.
        Context.ApiCredential.ApiAccount.Developer = DEVID
        Context.ApiCredential.ApiAccount.Application = APPID
        Context.ApiCredential.ApiAccount.Certificate = CERTID


        ' The endpoint URLs come from APISERVERURL, SIGNINURL and EPSServerURL.
        Context.SoapApiServerUrl = APISERVERURL
        Context.SignInUrl = SIGNINURL
        Context.EPSServerUrl = EPSServerURL
        ' Version sets the API compatibility level the SDK sends with each call.
        Context.Version = "515"


    End Sub

    ''' <summary>
    ''' On ClickOnce installs, compares the schema version of the database shipped with the
    ''' deployment against the working file. Replaces the working file when it is older. Uses the
    ''' shared cnn and leaves it closed. Returns True at once on non-ClickOnce starts.
    ''' </summary>
    Private Function CheckDatabaseVersion() As Boolean

        If ApplicationDeployment.IsNetworkDeployed = False Then Return True

        ' The shipped file's DatabaseVersion is the minimum the working file must reach.
        Dim DBDir As String = ApplicationDeployment.CurrentDeployment.DataDirectory & "\Database"

        Dim db As New cDatabase
        ' Both versions stay 0 until a DatabaseVersion row is read. That is why a missing row on
        ' either side counts as version 0.
        Dim lDBVersionMinimum As Integer
        Dim lDBVersionCurrent As Integer
        Dim bDBOK As Boolean

        ' bDBOK starts True. Only a failure while reading the shipped file clears it before the
        ' comparison.
        bDBOK = True

        ' One recordset serves both reads and is closed between them.
        Dim RSDBVersionMin As New Recordset

        Dim strConn As String
        ' ConnString must still hold only the provider prefix at this point. InitialStartup
        ' appends the database path to it only after this method returns, so this method has to
        ' run first.
        strConn = ConnString & DBDir & "\dalrira.mdb"
        Try
            ' The shared connection is opened on the shipped copy first, so cnn must be closed
            ' when this method starts.
            cnn.Open(strConn)
            'Do a select from Database Version

            RSDBVersionMin.CursorType = CursorTypeEnum.adOpenStatic
            RSDBVersionMin.ActiveConnection = cnn
            RSDBVersionMin.Open("Select * from DatabaseVersion")
            ' Only the first row is read. Each database keeps its version in that row.
            If Not RSDBVersionMin.EOF Then
                ' No rows leaves the minimum at 0, and a working file at 0 or above is then kept.
                lDBVersionMinimum = RSDBVersionMin.Fields("DatabaseVersion").Value
            End If

        Catch ex As Exception
            'problem
            bDBOK = False

        End Try
        ' Both the recordset and the shared connection are closed here so they can be opened again
        ' on the working file.
        If RSDBVersionMin.State = ObjectStateEnum.adStateOpen Then RSDBVersionMin.Close()
        If cnn.State = ObjectStateEnum.adStateOpen Then cnn.Close()

        ' If the shipped file cannot be read, nothing is compared or copied.
        If Not bDBOK Then Return False

        'Now do the same with the current working database 
        strConn = ConnString & "c:\DalriRa\Database\dalrira.mdb"
        ' A working file that is missing or cannot be read counts as version 0. It will be
        ' replaced whenever the shipped file reports a version above 0.
        Try
            ' The working copy is opened from a fixed folder on drive C.
            cnn.Open(strConn)
            'Do a select from Database Version

            RSDBVersionMin.CursorType = CursorTypeEnum.adOpenStatic
            RSDBVersionMin.ActiveConnection = cnn
            RSDBVersionMin.Open("Select * from DatabaseVersion")
            If Not RSDBVersionMin.EOF Then
                ' A table with no rows leaves the current version at 0.
                lDBVersionCurrent = RSDBVersionMin.Fields("DatabaseVersion").Value
            End If

        Catch ex As Exception
            'problem
            lDBVersionCurrent = 0

        End Try
        If RSDBVersionMin.State = ObjectStateEnum.adStateOpen Then RSDBVersionMin.Close()
        If cnn.State = ObjectStateEnum.adStateOpen Then cnn.Close()

        ' Worked example: shipped file at 87 and working file at 60 means the working file is
        ' replaced by the shipped one. The old data then survives only in dalriraBackup.mdb.
        ' Equal versions, or a newer working file, leave everything as it is.
        If lDBVersionCurrent < lDBVersionMinimum Then

            'working db not at database version required so install newest one
            Try
                ' Only one backup is kept. An earlier backup is removed first.
                If File.Exists("c:\DalriRa\Database\dalriraBackup.mdb") = True Then
                    ' The old backup is deleted so the copy below can reuse its name.
                    Kill("c:\DalriRa\Database\dalriraBackup.mdb")
                    ' Each file step is followed by a 500 ms pause, which adds about 1.5 s to a
                    ' replacement.
                    System.Threading.Thread.Sleep(500)
                End If
                'move current one to a backup file
                FileCopy("c:\DalriRa\Database\dalrira.mdb", "c:\DalriRa\Database\dalriraBackup.mdb")
                System.Threading.Thread.Sleep(500)
                ' The working file is deleted only after the backup copy has been made.
                Kill("c:\DalriRa\Database\dalrira.mdb")
                System.Threading.Thread.Sleep(500)
                'now move the highest version database into the working folder
                FileCopy(DBDir & "\dalrira.mdb", "c:\DalriRa\Database\dalrira.mdb")

                ' An error in any file step skips the rest. bDBOK keeps the True it already held,
                ' so the method still returns True.
                bDBOK = True
            Catch ex As Exception

            End Try


        Else
            bDBOK = True

        End If

        ' False only when the shipped file could not be read. Every other path returns True.
        Return bDBOK
    End Function
    ''' <summary>
    ''' Brings the open database up to the newest schema one numbered step at a time. A step runs
    ''' only while the in-memory lDBversion is below its number and no earlier step set bOK to
    ''' False. On success it writes its number to DatabaseVersion and raises lDBversion, so one
    ''' start can climb through every step. After a failure, later steps are skipped and the next
    ''' start retries from the last recorded number. Needs [Global].cnn open and Context set.
    ''' </summary>
    Private Sub CheckCreateDBEntries()

        ' cDBCreator answers the table and column existence checks, and it adds or removes
        ' columns, for every step below.
        Dim cDBCreator As New cDatabaseCreator
        ' In-memory copy of the stored version. Each passing step raises it, so the next step's
        ' test sees the new number. Example: a database stored at 40 skips every step up to 40 and
        ' starts at step 41.
        Dim lDBversion As Integer
        Dim bColExists As Boolean
        ' Used only for the single DatabaseVersion read below. Later steps write the version with
        ' UPDATE statements instead.
        Dim RS As New Recordset
        RS.CursorType = CursorTypeEnum.adOpenStatic
        RS.ActiveConnection = [Global].cnn
        Dim strSQL As String
        ' bOK is the single stop flag. Every step tests it, so once one step clears it, every
        ' later step is skipped for this start.
        Dim bOK As Boolean = True

        'DatabaseVersion starts at 1

        'First time through a new user has to upgrade their database from an earlier one that does not have a DatabaseVersion in it
        'IT will then  mark the database as version 3 and will therefore not have to run the version 3 updates thereafter

        'This is version 3
        bColExists = cDBCreator.CheckColumnExists("DatabaseVersion", "*")
        ' CheckColumnExists with "*" serves as a table-exists test here and in the steps below.
        If bColExists = False Then
            'Create a table will a numeric row - called DatabaseVersion

            strSQL = "CREATE TABLE DatabaseVersion "
            strSQL = strSQL & "("
            strSQL = strSQL & "[DatabaseVersion] LONG"
            strSQL = strSQL & ")"

            'will then add a row with 3 in it to set database to 3.

            Try
                ' The table DDL and the seed insert run directly on cnn. Either one throwing lands
                ' in the Catch below.
                cnn.Execute(strSQL)
                ' A database that gets the table here starts at 3, so steps 4 and up still run on
                ' this start.
                cnn.Execute("INSERT INTO DatabaseVersion ([DatabaseVersion]) VALUES (3)")
            Catch ex As Exception
                ' bOK False here stops every later step, and lDBversion stays 0.
                bOK = False
            End Try

        End If

        If bOK Then
            Try
                strSQL = "Select * from DatabaseVersion"
                ' Reads the stored version, written either by an earlier start or by the insert
                ' above.
                RS.Open(strSQL)

                ' An empty DatabaseVersion table ends the method here. No upgrade step runs, and
                ' cLogging.startLog at the end is skipped.
                If RS.EOF Then Exit Sub
                ' If the read throws, lDBversion stays 0 and every step is attempted.
                lDBversion = RS.Fields("DatabaseVersion").Value
                ' The recordset is closed at once. Each step below writes the version with an
                ' UPDATE and does not go through RS.
                RS.Close()
            Catch ex As Exception
                'A Database without the database version set would be version 2
                'so we'll run through into version 2

            End Try
        End If


        'Version 4

        If lDBversion < 4 And bOK = True Then

            ' Step 4. Each step from here tests for the objects it adds, so a step rerun after a
            ' partial failure skips whatever already exists.
            bColExists = cDBCreator.CheckColumnExists("TemplateInfo", "*")
            If bColExists = False Then

                strSQL = "CREATE TABLE TemplateInfo "
                strSQL = strSQL & "("
                strSQL = strSQL & "[MultiPicsIndex] MEMO"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try

            End If

            ' The gallery view is loaded only while bOK is still True after the TemplateInfo
            ' check.
            If bOK = True Then

                ' getCurrentGalleryView must report success, or the whole upgrade stops at version
                ' 3.
                bColExists = cTemplates.getCurrentGalleryView()

                If bColExists = False Then
                    bOK = False
                End If

            End If

            ' ListingFee is checked even when an earlier part of step 4 failed, so the column can
            ' still be added. Only the version write needs bOK.
            bColExists = cDBCreator.CheckColumnExists("Listings", "ListingFee")
            If bColExists = False Then

                Try
                    bColExists = cDBCreator.AddColumn("Listings", "ListingFee", cDatabaseCreator.DataType.t_CURRENCY)

                    If bColExists = False Then
                        bOK = False
                        ' Each GoTo skips only the fill-in UPDATE for a column that failed. Later
                        ' checks in this step still run, but bOK is False, so the version is not
                        ' written.
                        GoTo cont1
                    End If
                    ' set all to zero so the check in cfees does not try to ectract a fee when nothing there
                    strSQL = "Update Listings set [ListingFee]=0.00"
                    ' RecordsAffected receives the number of rows the UPDATE changed. It is not
                    ' tested.
                    cnn.Execute(strSQL, RecordsAffected)

                Catch ex As Exception
                    bOK = False
                End Try

            End If
' Target of the GoTo above. The TemplateType check runs next either way.
cont1:


            ' Same pattern for ListedItems.TemplateType: add the column, then fill the old rows.
            ' The GoTo skips only the fill when the column fails.
            bColExists = cDBCreator.CheckColumnExists("ListedItems", "TemplateType")
            If bColExists = False Then

                Try
                    bColExists = cDBCreator.AddColumn("ListedItems", "TemplateType", cDatabaseCreator.DataType.t_LONG)

                    If bColExists = False Then
                        bOK = False
                        GoTo cont2
                    End If
                    ' Existing rows get TemplateType 1. Without this UPDATE the new column would
                    ' hold Null in old rows.
                    strSQL = "update ListedItems set [TemplateType]=1"
                    cnn.Execute(strSQL, RecordsAffected)

                Catch ex As Exception
                    bOK = False
                End Try

            End If
' Target after a failed TemplateType column. Rotate is still checked.
cont2:
            ' TemplateItems.Rotate gets 0 in every existing row once it is added.
            bColExists = cDBCreator.CheckColumnExists("TemplateItems", "Rotate")
            If bColExists = False Then

                Try
                    bColExists = cDBCreator.AddColumn("TemplateItems", "Rotate", cDatabaseCreator.DataType.t_INTEGER)

                    If bColExists = False Then
                        bOK = False
                        GoTo cont3
                    End If
                    strSQL = "update TemplateItems set [Rotate]=0"
                    cnn.Execute(strSQL, RecordsAffected)

                Catch ex As Exception
                    bOK = False
                End Try

            End If
' Reached with bOK False if any part of step 4 failed.
cont3:
            If bOK = True Then
                ' Written only when every part of step 4 succeeded. A failed column makes the next
                ' start retry the whole step.
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=4"
                cnn.Execute(strSQL, RecordsAffected)
                lDBversion = 4
            End If

        End If

        ' Step 5 only creates ListingFees, holding an item id as text and a currency fee.
        If lDBversion < 5 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("ListingFees", "*")
            If bColExists = False Then

                strSQL = "CREATE TABLE ListingFees "
                strSQL = strSQL & "("
                strSQL = strSQL & "[ItemId] TEXT(50)"
                strSQL = strSQL & ","
                strSQL = strSQL & "[ListingFee] CURRENCY"
                strSQL = strSQL & ")"

                'ceates ListingFees table

                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
                ' Version 5 is recorded only when ListingFees is created here. If the table
                ' already exists, lDBversion stays at 4 and the version 6 step writes the next
                ' number.
                If bOK = True Then
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=5"
                    cnn.Execute(strSQL, RecordsAffected)
                    lDBversion = 5
                End If
            End If
        End If

        ' Step 6 adds the watermark flag to user preferences.
        If lDBversion < 6 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("UserPreferences", "WatermarkImage")
            If bColExists = False Then

                Try
                    bColExists = cDBCreator.AddColumn("UserPreferences", "WatermarkImage", cDatabaseCreator.DataType.t_YESNO)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont4
                    End If
                    ' Existing rows get False rather than Null. GetUserInfo later reads this value
                    ' into UseWatermark.
                    strSQL = "Update UserPreferences set [WatermarkImage]=false"
                    cnn.Execute(strSQL, RecordsAffected)

                Catch ex As Exception
                    bOK = False
                End Try

            End If
Cont4:
            If bOK = True Then
                lDBversion = 6
                ' From here on, the version is written from lDBversion after raising it, so the
                ' stored and in-memory numbers match.
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 7 adds a tracker column to TemplateInfo and then requires cTemplates to supply its
        ' text.
        If lDBversion < 7 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("TemplateInfo", "DalriRaTracker")
            If bColExists = False Then
                Try
                    bColExists = cDBCreator.AddColumn("TemplateInfo", "DalriRaTracker", cDatabaseCreator.DataType.t_MEMO)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont5
                    End If
                    ' Existing TemplateInfo rows get an empty string instead of Null.
                    strSQL = "Update TemplateInfo set [DalriRaTracker]=''"
                    cnn.Execute(strSQL, RecordsAffected)

                Catch ex As Exception
                    bOK = False
                End Try
            End If
Cont5:
            If bOK Then
                Dim strConsole As String
                ' Runs even when the column already existed, as long as bOK is still True.
                strConsole = cTemplates.GetDalriRaTracker()
                ' An empty tracker string stops the upgrade at version 6.
                If strConsole = "" Then
                    bOK = False
                End If
            End If
            If bOK = True Then
                lDBversion = 7
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 8 adds five Alerts columns. Each failure jumps to Cont6 and skips the remaining
        ' columns.
        If lDBversion < 8 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("Alerts", "AlertTypeId")
            ' Only AlertTypeId is tested. If it exists, the other four Alerts columns are taken as
            ' present.
            If bColExists = False Then
                Try
                    bColExists = cDBCreator.AddColumn("Alerts", "AlertTypeId", cDatabaseCreator.DataType.t_INTEGER)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont6
                    End If
                    bColExists = cDBCreator.AddColumn("Alerts", "AlertLevel", cDatabaseCreator.DataType.t_INTEGER)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont6
                    End If
                    bColExists = cDBCreator.AddColumn("Alerts", "NumTimesPlay", cDatabaseCreator.DataType.t_INTEGER)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont6
                    End If
                    bColExists = cDBCreator.AddColumn("Alerts", "Volume", cDatabaseCreator.DataType.t_INTEGER)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont6
                    End If
                    bColExists = cDBCreator.AddColumn("Alerts", "PlaySound", cDatabaseCreator.DataType.t_YESNO)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont6
                    End If
                Catch ex As Exception
                    bOK = False
                End Try
            End If
' Every failed Alerts column lands here with bOK False.
Cont6:
            If bOK Then
                ' Version 8 is recorded only when all five columns were added or AlertTypeId
                ' already existed.
                lDBversion = 8
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        ' Step 9 creates IPtoCountry only. This step loads no rows into it.
        If lDBversion < 9 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("IPtoCountry", "*")
            If bColExists = False Then

                strSQL = "CREATE TABLE IPtoCountry "
                strSQL = strSQL & "("
                strSQL = strSQL & "[ID] LONG,"
                strSQL = strSQL & "[FromIP] DOUBLE,"
                strSQL = strSQL & "[ToIP] DOUBLE,"
                strSQL = strSQL & "[CC] TEXT(2),"
                strSQL = strSQL & "[CCC] TEXT(3),"
                strSQL = strSQL & "[Country] TEXT(255)"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try

            End If
            If bOK = True Then
                lDBversion = 9
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If


        ' Step 10 adds ShipToLocations to both Preferences and ListedItems. Existing rows in each
        ' get empty strings.
        If lDBversion < 10 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("Preferences", "ShipToLocations")
            If bColExists = False Then

                Try
                    bColExists = cDBCreator.AddColumn("Preferences", "ShipToLocations", cDatabaseCreator.DataType.t_TEXT)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont7
                    End If
                    strSQL = "Update Preferences set [ShipToLocations]=''"
                    cnn.Execute(strSQL, RecordsAffected)

                Catch ex As Exception
                    bOK = False
                End Try

            End If
' The ListedItems column is still tried after a failed Preferences column.
Cont7:
            bColExists = cDBCreator.CheckColumnExists("ListedItems", "ShipToLocations")
            If bColExists = False Then

                Try
                    bColExists = cDBCreator.AddColumn("ListedItems", "ShipToLocations", cDatabaseCreator.DataType.t_TEXT)

                    If bColExists = False Then
                        bOK = False
                        GoTo Cont7a
                    End If
                    strSQL = "Update ListedItems set [ShipToLocations]=''"
                    cnn.Execute(strSQL, RecordsAffected)

                Catch ex As Exception
                    bOK = False
                End Try

            End If
Cont7a:
            If bOK = True Then
                lDBversion = 10
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        ' Step 11 adds three YESNO columns to ShipLocations. A False from AddColumn clears bOK,
        ' but unlike step 8 the other columns are still tried.
        If lDBversion < 11 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("ShipLocations", "LocalPickupOnly")
            If bColExists = False Then
                Try
                    bColExists = cDBCreator.AddColumn("ShipLocations", "LocalPickupOnly", cDatabaseCreator.DataType.t_YESNO)

                    If bColExists = False Then
                        bOK = False
                    End If
                Catch ex As Exception
                    bOK = False
                End Try

            End If
            bColExists = cDBCreator.CheckColumnExists("ShipLocations", "Worldwide")
            If bColExists = False Then
                Try
                    bColExists = cDBCreator.AddColumn("ShipLocations", "Worldwide", cDatabaseCreator.DataType.t_YESNO)

                    If bColExists = False Then
                        bOK = False
                    End If
                Catch ex As Exception
                    bOK = False
                End Try

            End If

            bColExists = cDBCreator.CheckColumnExists("ShipLocations", "ShipTo")
            If bColExists = False Then
                Try
                    bColExists = cDBCreator.AddColumn("ShipLocations", "ShipTo", cDatabaseCreator.DataType.t_YESNO)

                    If bColExists = False Then
                        bOK = False
                    End If
                Catch ex As Exception
                    bOK = False
                End Try

            End If

            Dim oShipTo As New cShipToLocations
            ' The ship-to list is refreshed even when a ShipLocations column failed. In that case
            ' the version stays at 10.
            oShipTo.RefreshShipToLocations()

            If bOK = True Then
                lDBversion = 11
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 12 creates ShippingCalculator and adds the ShipCalculator flag to ListedItems.
        If lDBversion < 12 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("ShippingCalculator", "*")
            If bColExists = False Then

                strSQL = "CREATE TABLE ShippingCalculator "
                strSQL = strSQL & "("
                strSQL = strSQL & "[SavedItemID] LONG,"
                strSQL = strSQL & "[PostalCode] TEXT(255),"
                strSQL = strSQL & "[PackageDepth] INTEGER,"
                strSQL = strSQL & "[PackageLength] INTEGER,"
                strSQL = strSQL & "[PackageWidth] INTEGER,"
                strSQL = strSQL & "[PackageHandlingCosts] CURRENCY,"
                strSQL = strSQL & "[ShippingIrregular] YESNO,"
                strSQL = strSQL & "[ShippingPackage] TEXT(255),"
                strSQL = strSQL & "[WeightMajor] INTEGER,"
                strSQL = strSQL & "[WeightMinor] INTEGER"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try

            End If
            ' Checked even if the table creation failed. Only the version write needs bOK.
            bColExists = cDBCreator.CheckColumnExists("ListedItems", "ShipCalculator")
            If bColExists = False Then
                Try
                    bColExists = cDBCreator.AddColumn("ListedItems", "ShipCalculator", cDatabaseCreator.DataType.t_YESNO)

                    If bColExists = False Then
                        bOK = False
                    End If
                Catch ex As Exception
                    bOK = False
                End Try

            End If
            If bOK = True Then
                lDBversion = 12
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        ' There is no step 13, so a database at version 12 moves straight to 14.
        If lDBversion < 14 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("ListedItems", "IntShippingService1")
            ' Only IntShippingService1 is tested. Only an exception, not a False result from these
            ' AddColumn calls, stops the step.
            If bColExists = False Then
                Try
                    bColExists = cDBCreator.AddColumn("ListedItems", "IntShippingService1", cDatabaseCreator.DataType.t_TEXT)
                    bColExists = cDBCreator.AddColumn("ListedItems", "IntShippingService2", cDatabaseCreator.DataType.t_TEXT)
                    bColExists = cDBCreator.AddColumn("ListedItems", "IntShippingService3", cDatabaseCreator.DataType.t_TEXT)
                    bColExists = cDBCreator.AddColumn("ListedItems", "IntInsuranceOption", cDatabaseCreator.DataType.t_TEXT)
                    bColExists = cDBCreator.AddColumn("ListedItems", "IntShippingCost1", cDatabaseCreator.DataType.t_CURRENCY)
                    bColExists = cDBCreator.AddColumn("ListedItems", "IntShippingCost2", cDatabaseCreator.DataType.t_CURRENCY)
                    bColExists = cDBCreator.AddColumn("ListedItems", "IntShippingCost3", cDatabaseCreator.DataType.t_CURRENCY)
                    bColExists = cDBCreator.AddColumn("ListedItems", "IntInsuranceFee", cDatabaseCreator.DataType.t_CURRENCY)

                Catch ex As Exception
                    bOK = False
                End Try

            End If
            ' OriginatingPostcode is checked separately from the international shipping columns
            ' above.
            bColExists = cDBCreator.CheckColumnExists("UserPreferences", "OriginatingPostcode")
            If bColExists = False Then
                Try
                    ' The 20 sets the text length of OriginatingPostcode.
                    bColExists = cDBCreator.AddColumn("UserPreferences", "OriginatingPostcode", cDatabaseCreator.DataType.t_TEXT, 20)

                Catch ex As Exception
                    bOK = False
                End Try

            End If

            If bOK = True Then
                lDBversion = 14
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 15 creates ShippingServices, which has site id, service id, name and an
        ' international flag.
        If lDBversion < 15 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("ShippingServices", "*")
            If bColExists = False Then

                strSQL = "CREATE TABLE ShippingServices "
                strSQL = strSQL & "("
                strSQL = strSQL & "[SiteId] LONG,"
                strSQL = strSQL & "[ShippingServiceId] LONG,"
                strSQL = strSQL & "[ShippingServiceName] TEXT(255),"
                strSQL = strSQL & "[International] YESNO"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                    ' bColExists is set True after creation so the test below passes. If the
                    ' CREATE throws, bOK is already False.
                    bColExists = True
                Catch ex As Exception
                    bOK = False
                End Try

            End If
            If bColExists = False Then
                bOK = False
            End If

            If bOK = True Then
                lDBversion = 15
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        If lDBversion < 16 And bOK = True Then

            ' This step has no existence test and ignores the AddColumn results, so it always
            ' advances the version when reached.
            bColExists = cDBCreator.AddColumn("Winners", "Archived", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Winners", "Note", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("Winners", "DisputeId", cDatabaseCreator.DataType.t_LONG)

            ' bOK is already True inside this step, so reaching this line writes 16.
            If bOK = True Then
                lDBversion = 16
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If


        ' Step 17 creates the package table and the package-to-service mapping, then loads the
        ' package list.
        If lDBversion < 17 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("ShipPackages", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE ShipPackages "
                strSQL = strSQL & "("
                strSQL = strSQL & "[PackageId] LONG,"
                strSQL = strSQL & "[PackageName] TEXT(255),"
                strSQL = strSQL & "[PackageCode] TEXT(255),"
                strSQL = strSQL & "[PackageMinLength] DOUBLE,"
                strSQL = strSQL & "[PackageMinHeight] DOUBLE,"
                strSQL = strSQL & "[PackageMinThickness] DOUBLE,"
                strSQL = strSQL & "[PackageMaxLength] DOUBLE,"
                strSQL = strSQL & "[PackageMaxHeight] DOUBLE,"
                strSQL = strSQL & "[PackageMaxThickness] DOUBLE,"
                strSQL = strSQL & "[PackageMinLengthText] TEXT(255),"
                strSQL = strSQL & "[PackageMinHeightText] TEXT(255),"
                strSQL = strSQL & "[PackageMinThicknessText] TEXT(255),"
                strSQL = strSQL & "[PackageMaxLengthText] TEXT(255),"
                strSQL = strSQL & "[PackageMaxHeightText] TEXT(255),"
                strSQL = strSQL & "[PackageMaxThicknessText] TEXT(255),"
                strSQL = strSQL & "[PackageMinLengthGirth] DOUBLE,"
                strSQL = strSQL & "[PackageMinLengthGirthText] TEXT(255),"
                strSQL = strSQL & "[PackageMaxLengthGirth] DOUBLE,"
                strSQL = strSQL & "[PackageMaxLengthGirthText] TEXT(255),"
                strSQL = strSQL & "[PackageMaxGirth] DOUBLE,"
                strSQL = strSQL & "[PackageDescription] MEMO,"
                strSQL = strSQL & "[DimensionsRequired] YESNO,"
                strSQL = strSQL & "[Units] TEXT(255),"
                strSQL = strSQL & "[FlatRate] YESNO"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            ' The mapping table is tried even if the package table failed.
            bColExists = cDBCreator.CheckColumnExists("ShipPackageServiceMapping", "*")
            If bColExists = False Then
                strSQL = "CREATE TABLE ShipPackageServiceMapping"
                strSQL = strSQL & "("
                strSQL = strSQL & "[PackageId] LONG,"
                strSQL = strSQL & "[ShippingService] TEXT(50)"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If

            ' The calculator object is given the module context before the package list is loaded.
            Dim oShipCalc As New cShippingCalculator
            oShipCalc.Context = Context

            ' The package list must load, or the upgrade stops at 16.
            If bOK = True Then
                ' UpdateShippingPackages is called through the class name.
                bColExists = cShippingCalculator.UpdateShippingPackages()
                If bColExists = False Then
                    bOK = False
                End If
            End If
            If bOK = True Then
                lDBversion = 17
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 18 creates the e-mail template table and then loads the default templates into it.
        If lDBversion < 18 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("eMailTemplates", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE eMailTemplates "
                strSQL = strSQL & "("
                strSQL = strSQL & "[UserId] LONG,"
                strSQL = strSQL & "[eMailTemplateId] LONG,"
                strSQL = strSQL & "[TemplateType] LONG,"
                strSQL = strSQL & "[Subject] TEXT(255),"
                strSQL = strSQL & "[Message] MEMO,"
                strSQL = strSQL & "[UseTemplate] YESNO,"
                strSQL = strSQL & "[TimeDelay] INTEGER,"
                strSQL = strSQL & "[eMailOnFailure] YESNO"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If

            Dim oeMail As New cEmailsInvoices
            If bOK = True Then
                ' Default e-mail templates must load, or the upgrade stops at 17.
                bColExists = oeMail.LoadeMailTemplates
                If bColExists = False Then
                    bOK = False
                End If
            End If
            If bOK = True Then
                lDBversion = 18
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If
        ' Step 19 creates ScheduleListings and then Schedules.
        If lDBversion < 19 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("ScheduleListings", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE ScheduleListings "
                strSQL = strSQL & "("
                ' COUNTER makes an auto-numbered id column in the Jet database.
                strSQL = strSQL & "[ScheduleListingId] COUNTER,"
                strSQL = strSQL & "[ScheduleId] LONG,"
                strSQL = strSQL & "[MaxDelayMins] LONG,"
                strSQL = strSQL & "[SavedItemId] LONG,"
                strSQL = strSQL & "[ListingTime] DATETIME,"
                strSQL = strSQL & "[Listed] YESNO,"
                strSQL = strSQL & "[ListingId] TEXT,"
                strSQL = strSQL & "[ListingListTime] DATETIME"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            ' Schedules is created only after ScheduleListings succeeded.
            If bOK = True Then
                bColExists = cDBCreator.CheckColumnExists("Schedules", "*")

                If bColExists = False Then
                    strSQL = "CREATE TABLE Schedules "
                    strSQL = strSQL & "("
                    strSQL = strSQL & "[ScheduleId] COUNTER,"
                    strSQL = strSQL & "[UserId] LONG,"
                    strSQL = strSQL & "[SavedItemId] LONG,"
                    strSQL = strSQL & "[ListingTime] DATETIME,"
                    strSQL = strSQL & "[ListingListTime] DATETIME,"
                    strSQL = strSQL & "[ItemSpacing] YESNO,"
                    strSQL = strSQL & "[NumberToList] LONG,"
                    strSQL = strSQL & "[Spacing] LONG,"
                    strSQL = strSQL & "[RelistWhenSold] YESNO,"
                    strSQL = strSQL & "[ImmediateRelist] YESNO,"
                    strSQL = strSQL & "[RelistListingTime] DATETIME,"
                    strSQL = strSQL & "[ProductId] LONG,"
                    strSQL = strSQL & "[Active] YESNO,"
                    strSQL = strSQL & "[Paused] YESNO,"
                    strSQL = strSQL & "[UseStockLevel] YESNO,"
                    strSQL = strSQL & "[MaintainStockLevel] LONG,"
                    strSQL = strSQL & "[WaitForReducedListingFees] YESNO,"
                    strSQL = strSQL & "[UseScatterDuration] YESNO,"
                    strSQL = strSQL & "[ScatterDurationMin] LONG,"
                    strSQL = strSQL & "[ScatterDurationMax] LONG,"
                    strSQL = strSQL & "[NumberToScatter] LONG"
                    strSQL = strSQL & ")"
                    Try
                        cnn.Execute(strSQL)
                    Catch ex As Exception
                        bOK = False
                    End Try
                End If

            End If

            If bOK = True Then
                lDBversion = 19
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 20 creates the Versions table and seeds it.
        If lDBversion < 20 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("Versions", "*")
            If bColExists = False Then
                strSQL = "CREATE TABLE Versions "
                strSQL = strSQL & "("
                strSQL = strSQL & "[CategoriesVersion] LONG,"
                strSQL = strSQL & "[TemplatesVersion] LONG,"
                strSQL = strSQL & "[ItemSpecificsVersion] LONG,"
                strSQL = strSQL & "[ShippingServicesVersion] LONG,"
                strSQL = strSQL & "[CalculatedShippingVersion] LONG,"
                strSQL = strSQL & "[ShipToLocationVersion] LONG"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If

            If bOK = True Then
                Try
                    ' Versions is seeded with a single row of zeros.
                    cnn.Execute("insert into Versions ([CategoriesVersion],[TemplatesVersion],[ItemSpecificsVersion],[ShippingServicesVersion],[CalculatedShippingVersion],[ShipToLocationVersion]) VALUES (0,0,0,0,0,0)")
                Catch ex As Exception
                    bOK = False
                End Try
            End If

            If bOK = True Then
                lDBversion = 20
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 21 creates the Fees table.
        If lDBversion < 21 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("Fees", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE Fees "
                strSQL = strSQL & "("
                strSQL = strSQL & "[UserId] LONG,"
                strSQL = strSQL & "[ListingId] TEXT,"
                strSQL = strSQL & "[ListingFee] CURRENCY,"
                strSQL = strSQL & "[FinalValueFee] CURRENCY,"
                strSQL = strSQL & "[PayPalFee] CURRENCY,"
                strSQL = strSQL & "[ListingDetails] TEXT,"
                strSQL = strSQL & "[RelistingFee] CURRENCY"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If

            If bOK = True Then
                lDBversion = 21
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 22 adds WonList.OrderId and creates OrderList and WonItems. These existence and
        ' AddColumn calls are not inside a Try.
        If lDBversion < 22 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("WonList", "OrderId")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("WonList", "OrderId", cDatabaseCreator.DataType.t_TEXT)
                If bColExists = False Then
                    bOK = False
                End If
            End If
            ' Each table in this step is tried only while every earlier part succeeded.
            If bOK = True Then

                bColExists = cDBCreator.CheckColumnExists("OrderList", "*")
                If bColExists = False Then
                    strSQL = "CREATE TABLE OrderList "
                    strSQL = strSQL & "("
                    strSQL = strSQL & "[OrderId] TEXT,"
                    strSQL = strSQL & "[ItemId] TEXT,"
                    strSQL = strSQL & "[TransactionId] TEXT"
                    strSQL = strSQL & ")"
                    Try
                        cnn.Execute(strSQL)
                    Catch ex As Exception
                        bOK = False
                    End Try
                End If


            End If
            If bOK = True Then
                bColExists = cDBCreator.CheckColumnExists("WonItems", "*")
                If bColExists = False Then
                    strSQL = "CREATE TABLE WonItems "
                    strSQL = strSQL & "("
                    strSQL = strSQL & "[UserId] LONG,"
                    strSQL = strSQL & "[OrderId] TEXT,"
                    strSQL = strSQL & "[ItemId] TEXT,"
                    strSQL = strSQL & "[TransactionId] TEXT,"
                    strSQL = strSQL & "[PurchaseDate] DATETIME,"
                    strSQL = strSQL & "[CheckoutStatus] TEXT,"
                    strSQL = strSQL & "[PaymentStatus] TEXT,"
                    strSQL = strSQL & "[OrderStatus] TEXT,"
                    strSQL = strSQL & "[ShipmentTrackingNumber] TEXT,"
                    strSQL = strSQL & "[TotalPrice] CURRENCY,"
                    strSQL = strSQL & "[SubtotalPrice] CURRENCY,"
                    strSQL = strSQL & "[ShippingCost] CURRENCY,"
                    strSQL = strSQL & "[DisputeId] LONG,"
                    strSQL = strSQL & "[QuantityPurchased] LONG,"
                    strSQL = strSQL & "[ShippedDate] DATETIME,"
                    strSQL = strSQL & "[ReceivedDate] DATETIME,"
                    strSQL = strSQL & "[PaidTime] DATETIME,"
                    strSQL = strSQL & "[SellerEmail] TEXT,"
                    strSQL = strSQL & "[CurrencyId] LONG"
                    strSQL = strSQL & ")"
                    Try
                        cnn.Execute(strSQL)
                    Catch ex As Exception
                        bOK = False
                    End Try
                End If

            End If
            If bOK = True Then
                lDBversion = 22
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 23 creates SplashTrackerStats.
        If lDBversion < 23 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("SplashTrackerStats", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE SplashTrackerStats "
                strSQL = strSQL & "("
                strSQL = strSQL & "[ID] LONG,"
                strSQL = strSQL & "[UserID] LONG,"
                strSQL = strSQL & "[ReferringURL] MEMO,"
                strSQL = strSQL & "[ItemId] TEXT,"
                strSQL = strSQL & "[ItemTitle] TEXT,"
                strSQL = strSQL & "[URL] MEMO,"
                strSQL = strSQL & "[LogTime] DATETIME,"
                strSQL = strSQL & "[IPAddress] TEXT,"
                strSQL = strSQL & "[ExitTime] DATETIME"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 23
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 24 creates the EULA table. Its columns hold a name, an e-mail address, a time, an
        ' account name, a sent flag and a licence version.
        If lDBversion < 24 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("EULA", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE EULA "
                strSQL = strSQL & "("
                strSQL = strSQL & "[FullName] TEXT,"
                strSQL = strSQL & "[EmailAddress] TEXT,"
                strSQL = strSQL & "[LogTime] DATETIME,"
                strSQL = strSQL & "[eBayUserName] TEXT,"
                strSQL = strSQL & "[SentToServer] YESNO,"
                strSQL = strSQL & "[EULAVersion] TEXT"
                strSQL = strSQL & ")"

                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 24
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If
        ' Step 25 adds UpdateTime to Listings. A False from AddColumn stops the upgrade at 24.
        If lDBversion < 25 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("Listings", "UpdateTime")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("Listings", "UpdateTime", cDatabaseCreator.DataType.t_DATETIME)
                If bColExists = False Then
                    bOK = False
                End If
            End If
            If bOK = True Then
                lDBversion = 25
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If
        ' Step 26 adds VideoHTML to TemplateInfo and, only if that worked, to ListedItems.
        If lDBversion < 26 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("TemplateInfo", "VideoHTML")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("TemplateInfo", "VideoHTML", cDatabaseCreator.DataType.t_MEMO)
                If bColExists = False Then
                    bOK = False
                End If
            End If
            If bOK = True Then
                bColExists = cDBCreator.CheckColumnExists("ListedItems", "VideoHTML")
                If bColExists = False Then
                    bColExists = cDBCreator.AddColumn("ListedItems", "VideoHTML", cDatabaseCreator.DataType.t_MEMO)
                    If bColExists = False Then
                        bOK = False
                    End If
                End If

            End If

            If bOK = True Then
                lDBversion = 26
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 27 adds CurrencyId to ListingFees, then two TemplateItems columns. Each part runs
        ' only while bOK holds.
        If lDBversion < 27 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("ListingFees", "CurrencyId")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("ListingFees", "CurrencyId", cDatabaseCreator.DataType.t_LONG)
                If bColExists = False Then
                    bOK = False
                End If
            End If
            If bOK = True Then

                bColExists = cDBCreator.CheckColumnExists("TemplateItems", "SentToServer")
                If bColExists = False Then
                    bColExists = cDBCreator.AddColumn("TemplateItems", "SentToServer", cDatabaseCreator.DataType.t_YESNO)
                    If bColExists = False Then
                        bOK = False
                    Else
                        ' When the column is new, existing template items are marked as already
                        ' sent.
                        strSQL = "UPDATE TemplateItems set [SentToServer]=true"
                        cnn.Execute(strSQL, RecordsAffected)
                    End If
                End If
            End If

            If bOK = True Then

                bColExists = cDBCreator.CheckColumnExists("TemplateItems", "ItemType")
                If bColExists = False Then
                    bColExists = cDBCreator.AddColumn("TemplateItems", "ItemType", cDatabaseCreator.DataType.t_LONG)
                    If bColExists = False Then
                        bOK = False
                    Else
                        ' When the column is new, existing template items get ItemType 0.
                        strSQL = "UPDATE TemplateItems set [ItemType]=0"
                        cnn.Execute(strSQL, RecordsAffected)
                    End If
                End If

            End If
            If bOK = True Then
                lDBversion = 27
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 28 creates Bids with LONG quantity and feedback columns.
        If lDBversion < 28 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("Bids", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE Bids "
                strSQL = strSQL & "("
                strSQL = strSQL & "[Action] TEXT(255),"
                strSQL = strSQL & "[ItemId] TEXT(255),"
                strSQL = strSQL & "[MaxBid] CURRENCY,"
                strSQL = strSQL & "[Offer] CURRENCY,"
                strSQL = strSQL & "[Quantity] LONG,"
                strSQL = strSQL & "[TimeBid] DATETIME,"
                strSQL = strSQL & "[TransactionId] TEXT(255),"
                strSQL = strSQL & "[UserEmail] TEXT(255),"
                strSQL = strSQL & "[UserFeedback] LONG,"
                strSQL = strSQL & "[OfferUserId] TEXT(255),"
                strSQL = strSQL & "[UserId] LONG"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 28
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 29 creates UploadFiles. Step 87 later resets its SentToServer flags.
        If lDBversion < 29 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("UploadFiles", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE UploadFiles "
                strSQL = strSQL & "("
                strSQL = strSQL & "[UploadId] COUNTER,"
                strSQL = strSQL & "[SavedItemId] LONG,"
                strSQL = strSQL & "[ItemType] LONG,"
                strSQL = strSQL & "[Rotate] LONG,"
                strSQL = strSQL & "[Scaling] LONG,"
                strSQL = strSQL & "[SentToServer] YESNO,"
                strSQL = strSQL & "[LocalItemPicture] TEXT,"
                strSQL = strSQL & "[RemoteItemPicture] TEXT,"
                strSQL = strSQL & "[TimeSent] DATETIME,"
                strSQL = strSQL & "[UserId] LONG"
                strSQL = strSQL & ")"

                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 29
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        If lDBversion < 30 And bOK = True Then

            ' Step 28 already creates Bids. For databases that passed 28 this step finds the table
            ' and only moves the version. This INTEGER variant is used only when Bids is absent.
            bColExists = cDBCreator.CheckColumnExists("Bids", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE Bids "
                strSQL = strSQL & "("
                strSQL = strSQL & "[Action] TEXT(255),"
                strSQL = strSQL & "[ItemId] TEXT(255),"
                strSQL = strSQL & "[MaxBid] CURRENCY,"
                strSQL = strSQL & "[Offer] CURRENCY,"
                strSQL = strSQL & "[Quantity] INTEGER,"
                strSQL = strSQL & "[TimeBid] DATETIME,"
                strSQL = strSQL & "[TransactionId] TEXT(255),"
                strSQL = strSQL & "[UserEmail] TEXT(255),"
                strSQL = strSQL & "[UserFeedback] INTEGER,"
                strSQL = strSQL & "[OfferUserId] TEXT(255),"
                strSQL = strSQL & "[UserId] LONG"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 30
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 31 creates MyMsgsMessages. Each column ending in Specified sits beside the field
        ' with the same stem.
        If lDBversion < 31 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("MyMsgsMessages", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE MyMsgsMessages "
                strSQL = strSQL & "("
                strSQL = strSQL & "[ContentType] TEXT(255),"
                strSQL = strSQL & "[CreationDate] DATETIME,"
                strSQL = strSQL & "[CreationDateSpecified] YESNO,"
                strSQL = strSQL & "[ExpirationDate] DATETIME,"
                strSQL = strSQL & "[ExpirationDateSpecified] YESNO,"
                strSQL = strSQL & "[ExternalMessageID] TEXT(255),"
                strSQL = strSQL & "[Flagged] YESNO,"
                strSQL = strSQL & "[FlaggedSpecified] YESNO,"
                strSQL = strSQL & "[FolderID] LONG,"
                strSQL = strSQL & "[FolderIDSpecified] YESNO,"
                strSQL = strSQL & "[FolderName] TEXT(255),"
                strSQL = strSQL & "[ForwardMessageEncoding] TEXT(255),"
                strSQL = strSQL & "[UserForwardDate] DATETIME,"
                strSQL = strSQL & "[UserForwardDateSpecified] YESNO,"
                strSQL = strSQL & "[ItemID] TEXT(255),"
                strSQL = strSQL & "[MessageID] TEXT(255),"
                strSQL = strSQL & "[IsRead] YESNO,"
                strSQL = strSQL & "[ReadSpecified] YESNO,"
                strSQL = strSQL & "[ReceiveDate] DATETIME,"
                strSQL = strSQL & "[ReceiveDateSpecified] YESNO,"
                strSQL = strSQL & "[RecipientUserID] TEXT(255),"
                strSQL = strSQL & "[ResponseEnabled] YESNO,"
                strSQL = strSQL & "[ResponseEnabledSpecified] YESNO,"
                strSQL = strSQL & "[ResponseURL] MEMO,"
                strSQL = strSQL & "[UserResponseDate] DATETIME,"
                strSQL = strSQL & "[UserResponseDateSpecified] YESNO,"
                strSQL = strSQL & "[Sender] TEXT(255),"
                strSQL = strSQL & "[SendToName] TEXT(255),"
                strSQL = strSQL & "[Subject] TEXT(255),"
                strSQL = strSQL & "[Body] MEMO,"
                strSQL = strSQL & "[BodyText] MEMO,"
                strSQL = strSQL & "[Email] TEXT(255),"
                strSQL = strSQL & "[ToEmailAddress] TEXT(255),"
                strSQL = strSQL & "[MessageType] TEXT(255),"
                strSQL = strSQL & "[ParentMessageId] TEXT(255),"
                strSQL = strSQL & "[UserId] LONG"


                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 31
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 32 creates MyMsgsAlerts in the same style.
        If lDBversion < 32 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("MyMsgsAlerts", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE MyMsgsAlerts "
                strSQL = strSQL & "("
                strSQL = strSQL & "[ActionURL] TEXT(255),"
                strSQL = strSQL & "[AlertId] TEXT(255),"
                strSQL = strSQL & "[ContentType] TEXT,"
                strSQL = strSQL & "[CreationDate] DATETIME,"
                strSQL = strSQL & "[CreationDateSpecified] YESNO,"
                strSQL = strSQL & "[ExpirationDate] DATETIME,"
                strSQL = strSQL & "[ExpirationDateSpecified] YESNO,"
                strSQL = strSQL & "[ExternalAlertID] TEXT(255),"
                strSQL = strSQL & "[FolderID] LONG,"
                strSQL = strSQL & "[FolderIDSpecified] YESNO,"
                strSQL = strSQL & "[FolderName] TEXT(255),"
                strSQL = strSQL & "[UserForwardDate] DATETIME,"
                strSQL = strSQL & "[UserForwardDateSpecified] YESNO,"
                strSQL = strSQL & "[IsTimedResolution] YESNO,"
                strSQL = strSQL & "[IsTimedResolutionSpecified] YESNO,"
                strSQL = strSQL & "[ItemID] TEXT(255),"
                strSQL = strSQL & "[LastReadDate] DATETIME,"
                strSQL = strSQL & "[LastReadDateSpecified] YESNO,"
                strSQL = strSQL & "[Priority] TEXT(255),"
                strSQL = strSQL & "[IsRead] YESNO,"
                strSQL = strSQL & "[ReadSpecified] YESNO,"
                strSQL = strSQL & "[ReceiveDate] DATETIME,"
                strSQL = strSQL & "[ReceiveDateSpecified] YESNO,"
                strSQL = strSQL & "[RecipientUserID] TEXT(255),"
                strSQL = strSQL & "[ResolutionDate] DATETIME,"
                strSQL = strSQL & "[ResolutionDateSpecified] YESNO,"
                strSQL = strSQL & "[ResolutionStatus] TEXT(255),"
                strSQL = strSQL & "[ResolutionStatusSpecified] YESNO,"
                strSQL = strSQL & "[ResponseEnabled] YESNO,"
                strSQL = strSQL & "[ResponseEnabledSpecified] YESNO,"
                strSQL = strSQL & "[ResponseURL] MEMO,"
                strSQL = strSQL & "[UserResponseDate] DATETIME,"
                strSQL = strSQL & "[UserResponseDateSpecified] YESNO,"
                strSQL = strSQL & "[Sender] TEXT(255),"
                strSQL = strSQL & "[Subject] TEXT(255),"
                strSQL = strSQL & "[Body] MEMO,"
                strSQL = strSQL & "[BodyText] MEMO,"
                strSQL = strSQL & "[UserId] LONG"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 32
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 33 creates MyMsgsDisputes in the same style.
        If lDBversion < 33 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("MyMsgsDisputes", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE MyMsgsDisputes "
                strSQL = strSQL & "("
                strSQL = strSQL & "[BuyerUserID] TEXT(255),"
                strSQL = strSQL & "[DisputeCreatedTime] DATETIME,"
                strSQL = strSQL & "[DisputeCreatedTimeSpecified] YESNO,"
                strSQL = strSQL & "[DisputeCreditEligibility] TEXT(255),"
                strSQL = strSQL & "[DisputeCreditEligibilitySpecified] YESNO,"
                strSQL = strSQL & "[DisputeExplanation] TEXT(255),"
                strSQL = strSQL & "[DisputeExplanationSpecified] YESNO,"
                strSQL = strSQL & "[DisputeID] TEXT(255),"
                strSQL = strSQL & "[ItemId] TEXT(255),"
                strSQL = strSQL & "[DisputeModifiedTime] DATETIME,"
                strSQL = strSQL & "[DisputeModifiedTimeSpecified] YESNO,"
                strSQL = strSQL & "[DisputeReason] TEXT(255),"
                strSQL = strSQL & "[DisputeReasonSpecified] YESNO,"
                strSQL = strSQL & "[DisputeRecordType] TEXT(255),"
                strSQL = strSQL & "[DisputeRecordTypeSpecified] YESNO,"
                strSQL = strSQL & "[DisputeState] TEXT(255),"
                strSQL = strSQL & "[DisputeStateSpecified] YESNO,"
                strSQL = strSQL & "[DisputeStatus] TEXT(255),"
                strSQL = strSQL & "[DisputeStatusSpecified] YESNO,"
                strSQL = strSQL & "[Escalation] YESNO,"
                strSQL = strSQL & "[EscalationSpecified] YESNO,"
                strSQL = strSQL & "[OtherPartyName] TEXT(255),"
                strSQL = strSQL & "[OtherPartyRole] TEXT(255),"
                strSQL = strSQL & "[OtherPartyRoleSpecified] YESNO,"
                strSQL = strSQL & "[PurchaseProtection] YESNO,"
                strSQL = strSQL & "[PurchaseProtectionSpecified] YESNO,"
                strSQL = strSQL & "[SellerUserID] TEXT(255),"
                strSQL = strSQL & "[TransactionID] TEXT(255),"
                strSQL = strSQL & "[UserRole] TEXT(255),"
                strSQL = strSQL & "[UserRoleSpecified] YESNO"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 33
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 34 creates MyMsgsDisputeMessages.
        If lDBversion < 34 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("MyMsgsDisputeMessages", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE MyMsgsDisputeMessages "
                strSQL = strSQL & "("
                strSQL = strSQL & "[DisputeID] TEXT(255),"
                strSQL = strSQL & "[MessageCreationTime] DATETIME,"
                strSQL = strSQL & "[MessageCreationTimeSpecified] YESNO,"
                strSQL = strSQL & "[MessageID] TEXT(255),"
                strSQL = strSQL & "[MessageIDSpecified] YESNO,"
                strSQL = strSQL & "[MessageSource] TEXT(255),"
                strSQL = strSQL & "[MessageSourceSpecified] YESNO,"
                strSQL = strSQL & "[MessageText] MEMO"


                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 34
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 35 adds TemplateType to Templates and sets it to 0 in existing rows.
        If lDBversion < 35 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("Templates", "TemplateType")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("Templates", "TemplateType", cDatabaseCreator.DataType.t_LONG)
                If bColExists = False Then
                    bOK = False
                Else
                    strSQL = "UPDATE Templates set [TemplateType]=0 "
                    cnn.Execute(strSQL, RecordsAffected)
                End If
            End If
            If bOK = True Then
                lDBversion = 35
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        ' Step 36 creates four charity tables: the list, domains, the domain mapping and regions.
        If lDBversion < 36 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("CharitiesList", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE CharitiesList "
                strSQL = strSQL & "("
                strSQL = strSQL & "[CharityId] TEXT(45),"
                strSQL = strSQL & "[CharityRegion] LONG,"
                strSQL = strSQL & "[CharityRegionSpecified] YESNO,"
                strSQL = strSQL & "[Id] TEXT(45),"
                strSQL = strSQL & "[LogoURL] TEXT(255),"
                strSQL = strSQL & "[Mission] MEMO,"
                strSQL = strSQL & "[CharityName] TEXT(255),"
                strSQL = strSQL & "[SearchableString] TEXT(255),"
                strSQL = strSQL & "[CharityStatus] TEXT(45),"
                strSQL = strSQL & "[CharityStatusSpecified] YESNO"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If

            ' These charity tables are created one by one. Any single failure keeps the version at
            ' 35 while the others may still be created.
            bColExists = cDBCreator.CheckColumnExists("CharityDomains", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE CharityDomains "
                strSQL = strSQL & "("
                strSQL = strSQL & "[SiteId] LONG,"
                strSQL = strSQL & "[CharityDomainId] LONG,"
                strSQL = strSQL & "[CharityDomain] TEXT(255)"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If

            bColExists = cDBCreator.CheckColumnExists("CharityDomainMapping", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE CharityDomainMapping "
                strSQL = strSQL & "("
                strSQL = strSQL & "[CharityId] TEXT(45),"
                strSQL = strSQL & "[CharityDomainId] LONG"


                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If

            bColExists = cDBCreator.CheckColumnExists("CharityRegions", "*")

            If bColExists = False Then
                strSQL = "CREATE TABLE CharityRegions "
                strSQL = strSQL & "("
                strSQL = strSQL & "[SiteId] LONG,"
                strSQL = strSQL & "[CharityRegionId] LONG,"
                strSQL = strSQL & "[CharityRegion] TEXT(255)"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If


            If bOK = True Then
                lDBversion = 36
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If
        ' Step 37 creates LabelsInvoices, which GetUserInfo reads and writes per user. Whether the
        ' table exists is judged by its LabelName column.
        If lDBversion < 37 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("LabelsInvoices", "LabelName")

            If bColExists = False Then
                strSQL = "CREATE TABLE LabelsInvoices "
                strSQL = strSQL & "("
                strSQL = strSQL & "[UserId] LONG,"
                strSQL = strSQL & "[LabelName] TEXT(255),"
                strSQL = strSQL & "[InvoiceTemplate] MEMO"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 37
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 38 creates MyCharities, judged present by its CharityId column.
        If lDBversion < 38 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("MyCharities", "CharityId")

            If bColExists = False Then
                strSQL = "CREATE TABLE MyCharities "
                strSQL = strSQL & "("
                strSQL = strSQL & "[UserId] LONG,"
                strSQL = strSQL & "[CharityId] TEXT(45)"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 38
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 39 creates Stores, judged present by its StoreId column.
        If lDBversion < 39 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("Stores", "StoreId")

            If bColExists = False Then
                strSQL = "CREATE TABLE Stores "
                strSQL = strSQL & "("
                strSQL = strSQL & "[StoreId] LONG,"
                strSQL = strSQL & "[UserId] LONG,"
                strSQL = strSQL & "[StoreName] TEXT(45),"
                strSQL = strSQL & "[CustomHeader] TEXT(45),"
                strSQL = strSQL & "[CustomHeaderLayout] TEXT(45),"
                strSQL = strSQL & "[CustomHeaderLayoutSpecified] YESNO,"
                strSQL = strSQL & "[CustomListingHeader] TEXT(45),"
                strSQL = strSQL & "[Description] MEMO,"
                strSQL = strSQL & "[ExportListings] YESNO,"
                strSQL = strSQL & "[ExportListingsSpecified] YESNO,"
                strSQL = strSQL & "[HeaderStyle] TEXT(45),"
                strSQL = strSQL & "[HeaderStyleSpecified] YESNO,"
                strSQL = strSQL & "[HomePage] LONG,"
                strSQL = strSQL & "[HomePageSpecified] YESNO,"
                strSQL = strSQL & "[ItemListLayout] TEXT(45),"
                strSQL = strSQL & "[ItemListLayoutSpecified] YESNO,"
                strSQL = strSQL & "[ItemListSortOrder] TEXT(45),"
                strSQL = strSQL & "[ItemListSortOrderSpecified] YESNO,"
                strSQL = strSQL & "[LastOpenedTime] DATETIME,"
                strSQL = strSQL & "[LastOpenedTimeSpecified] YESNO,"
                strSQL = strSQL & "[LogoURL] TEXT(255),"
                strSQL = strSQL & "[MerchDisplay] TEXT(45),"
                strSQL = strSQL & "[MerchDisplaySpecified] YESNO,"
                strSQL = strSQL & "[SubscriptionLevel] TEXT(45),"
                strSQL = strSQL & "[SubscriptionLevelSpecified] YESNO,"
                strSQL = strSQL & "[ThemeId] INTEGER,"
                strSQL = strSQL & "[ThemeIdSpecified] YESNO,"
                strSQL = strSQL & "[ColorSchemeId] INTEGER,"
                strSQL = strSQL & "[ColorSchemeIdSpecified] YESNO,"
                strSQL = strSQL & "[ColorSchemeAccent] TEXT(45),"
                strSQL = strSQL & "[ColorSchemePrimary] TEXT(45),"
                strSQL = strSQL & "[ColorSchemeSecondary] TEXT(45),"
                strSQL = strSQL & "[FontDescColor] TEXT(45),"
                strSQL = strSQL & "[FontDescFace] TEXT(45),"
                strSQL = strSQL & "[FontDescFaceSpecified] YESNO,"
                strSQL = strSQL & "[FontDescSize] TEXT(45),"
                strSQL = strSQL & "[FontDescSizeSpecified] YESNO,"
                strSQL = strSQL & "[FontNameColor] TEXT(45),"
                strSQL = strSQL & "[FontNameFace] TEXT(45),"
                strSQL = strSQL & "[FontNameFaceSpecified] YESNO,"
                strSQL = strSQL & "[FontNameSize] TEXT(45),"
                strSQL = strSQL & "[FontNameSizeSpecified] YESNO,"
                strSQL = strSQL & "[FontTitleColor] TEXT(45),"
                strSQL = strSQL & "[FontTitleFace] TEXT(45),"
                strSQL = strSQL & "[FontTitleFaceSpecified] YESNO,"
                strSQL = strSQL & "[FontTitleSize] TEXT(45),"
                strSQL = strSQL & "[FontTitleSizeSpecified] YESNO,"
                strSQL = strSQL & "[StoreURL] TEXT(255),"
                strSQL = strSQL & "[StoreURLPath] TEXT(255)"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 39
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        ' Step 40 creates StoreCategories.
        If lDBversion < 40 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("StoreCategories", "CategoryId")

            If bColExists = False Then
                strSQL = "CREATE TABLE StoreCategories "
                strSQL = strSQL & "("
                strSQL = strSQL & "[CategoryId] LONG,"
                strSQL = strSQL & "[UserId] LONG,"
                strSQL = strSQL & "[CategoryName] TEXT(45),"
                strSQL = strSQL & "[ParentCategoryId] LONG,"
                strSQL = strSQL & "[CategoryOrder] INTEGER"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
            End If
            If bOK = True Then
                lDBversion = 40
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If
        ' Step 41 adds two store category columns to ListedItems. Its version write sits inside
        ' the existence test.
        If lDBversion < 41 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("ListedItems", "StoreCatId1")

            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("ListedItems", "StoreCatId1", cDatabaseCreator.DataType.t_LONG)
                ' bColExists now reflects only StoreCatId2, so only that result can stop the step.
                bColExists = cDBCreator.AddColumn("ListedItems", "StoreCatId2", cDatabaseCreator.DataType.t_LONG)

                If bColExists = False Then
                    bOK = False
                End If
                If bOK = True Then
                    lDBversion = 41
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                    cnn.Execute(strSQL, RecordsAffected)
                End If
            End If
        End If

        ' Step 42 creates LastUpdate, judged present by its MyMessages column.
        If lDBversion < 42 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("LastUpdate", "MyMessages")

            If bColExists = False Then
                strSQL = "CREATE TABLE LastUpdate "
                strSQL = strSQL & "("
                strSQL = strSQL & "[AccountName] TEXT(45),"
                strSQL = strSQL & "[MyMessages] DATETIME,"
                strSQL = strSQL & "[MyAlerts] DATETIME,"
                strSQL = strSQL & "[MyDisputes] DATETIME,"
                strSQL = strSQL & "[MemberMessages] DATETIME,"
                strSQL = strSQL & "[OutlookMessages] DATETIME,"
                strSQL = strSQL & "[SentMessages] DATETIME"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
                ' As with steps 5 and 41, the number is written only when the table is created
                ' here. If the table already existed, lDBversion stays lower and the next step
                ' that writes records the later number.
                If bOK = True Then
                    lDBversion = 42
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                    cnn.Execute(strSQL, RecordsAffected)
                End If
            End If
        End If
        If lDBversion < 43 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("ContactInfo", "Address1")

            If bColExists = False Then
                strSQL = "CREATE TABLE ContactInfo "
                strSQL = strSQL & "("
                strSQL = strSQL & "[Address1] TEXT(255),"
                strSQL = strSQL & "[Address2] TEXT(255),"
                strSQL = strSQL & "[Address3] TEXT(255),"
                strSQL = strSQL & "[City] TEXT(255),"
                strSQL = strSQL & "[State] TEXT(255),"
                strSQL = strSQL & "[ZipCode] TEXT(45),"
                strSQL = strSQL & "[Country] TEXT(255),"
                strSQL = strSQL & "[Telephone] TEXT(255),"
                strSQL = strSQL & "[Fax] TEXT(255),"
                strSQL = strSQL & "[eMail] TEXT(255),"
                strSQL = strSQL & "[Skype] TEXT(255),"
                strSQL = strSQL & "[SkypePassword] TEXT(255),"
                strSQL = strSQL & "[ChequePayableTo] TEXT(255),"
                strSQL = strSQL & "[CompanyName] TEXT(255),"
                strSQL = strSQL & "[ContactId] LONG,"
                strSQL = strSQL & "[ContactName] TEXT(255),"
                strSQL = strSQL & "[smtpServer] TEXT(255),"
                strSQL = strSQL & "[smtpUserName] TEXT(255),"
                strSQL = strSQL & "[smtpPassword] TEXT(255)"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
                ' As in step 42, version 43 is written only when ContactInfo is created here.
                If bOK = True Then
                    lDBversion = 43
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                    cnn.Execute(strSQL, RecordsAffected)
                End If
            End If
        End If
        If lDBversion < 44 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("SetText", "SetTextId")

            If bColExists = False Then
                strSQL = "CREATE TABLE SetText "
                strSQL = strSQL & "("
                strSQL = strSQL & "[SetTextId] COUNTER,"
                strSQL = strSQL & "[SetText] MEMO,"
                strSQL = strSQL & "[AccountId] LONG,"
                strSQL = strSQL & "[SetTextSubject] TEXT(255),"
                strSQL = strSQL & "[SetTextName] TEXT(45)"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
                ' Version 44 is written only when SetText is created here.
                If bOK = True Then
                    lDBversion = 44
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                    cnn.Execute(strSQL, RecordsAffected)
                End If
            End If
        End If
        If lDBversion < 45 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("AlertLog", "AlertType")

            If bColExists = False Then
                strSQL = "CREATE TABLE AlertLog "
                strSQL = strSQL & "("
                strSQL = strSQL & "[ID] TEXT(45),"
                strSQL = strSQL & "[UserId] LONG,"
                strSQL = strSQL & "[AlertType] TEXT(45),"
                strSQL = strSQL & "[ItemId] TEXT(45),"
                strSQL = strSQL & "[TransactionId] TEXT(45),"
                strSQL = strSQL & "[NumItems] INTEGER,"
                strSQL = strSQL & "[Priority] INTEGER,"
                strSQL = strSQL & "[AlertTime] DATETIME,"
                strSQL = strSQL & "[Notified] YESNO"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
                ' Version 45 is written only when AlertLog is created here.
                If bOK = True Then
                    lDBversion = 45
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                    cnn.Execute(strSQL, RecordsAffected)
                End If
            End If
        End If
        ' Step 46 adds CreatedDate to Winners.
        If lDBversion < 46 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("Winners", "CreatedDate")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("Winners", "CreatedDate", cDatabaseCreator.DataType.t_DATETIME)
                If bColExists = False Then
                    bOK = False
                End If
            End If
            If bOK = True Then
                lDBversion = 46
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 47
        If lDBversion < 47 And bOK = True Then

            ' Step 47 creates the Automation table. Its version is written only when the table is
            ' created here.
            bColExists = cDBCreator.CheckColumnExists("Automation", "incAutomationId")

            If bColExists = False Then
                strSQL = "CREATE TABLE Automation "
                strSQL = strSQL & "("
                strSQL = strSQL & "[incAutomationId] COUNTER,"
                strSQL = strSQL & "[nvRuleName] TEXT(100),"
                strSQL = strSQL & "[intAutomationType] INTEGER,"
                strSQL = strSQL & "[UserId] INTEGER,"
                strSQL = strSQL & "[intMaxListingsActive] INTEGER,"
                strSQL = strSQL & "[bOnlyListBetweenTimes] YESNO,"
                strSQL = strSQL & "[tStartTime] DATETIME,"
                strSQL = strSQL & "[tEndTime] DATETIME,"
                strSQL = strSQL & "[bSpaceMultipleListings] YESNO,"
                strSQL = strSQL & "[intSpacingInterval] INTEGER,"
                strSQL = strSQL & "[bDisableRuleOnInventoryLevel] YESNO,"
                strSQL = strSQL & "[intInventoryLevel] INTEGER,"
                strSQL = strSQL & "[intNumWeeks] INTEGER,"
                strSQL = strSQL & "[bSun] YESNO,"
                strSQL = strSQL & "[bMon] YESNO,"
                strSQL = strSQL & "[bTue] YESNO,"
                strSQL = strSQL & "[bWed] YESNO,"
                strSQL = strSQL & "[bThu] YESNO,"
                strSQL = strSQL & "[bFri] YESNO,"
                strSQL = strSQL & "[bSat] YESNO,"
                strSQL = strSQL & "[bActiveListingLimit] YESNO,"
                strSQL = strSQL & "[dtStartDate] DATETIME,"
                strSQL = strSQL & "[bStopListingOnDate] YESNO,"
                strSQL = strSQL & "[dtStopDate] DATETIME,"
                strSQL = strSQL & "[tStopTime  ] DATETIME,"
                strSQL = strSQL & "[bUseActiveListingLimit] YESNO,"
                strSQL = strSQL & "[bRelistImmediatelyIfItemDoesNotSell] YESNO,"
                strSQL = strSQL & "[bRelistAfterAPeriod] YESNO,"
                strSQL = strSQL & "[intRelistNumDays] INTEGER,"
                strSQL = strSQL & "[intRelistNumHours] INTEGER,"
                strSQL = strSQL & "[bRelistAtSpecificTime] YESNO,"
                strSQL = strSQL & "[bAddBestOffer] YESNO,"
                strSQL = strSQL & "[intShopCategory] INTEGER,"
                strSQL = strSQL & "[intNumTimesToRelist] INTEGER,"
                strSQL = strSQL & "[decBINPrice] DECIMAL,"
                strSQL = strSQL & "[intQuantity] INTEGER,"
                strSQL = strSQL & "[intDuration] INTEGER,"
                strSQL = strSQL & "[bGallery] YESNO,"
                strSQL = strSQL & "[bBold] YESNO,"
                strSQL = strSQL & "[bBorder] YESNO,"
                strSQL = strSQL & "[bHighlight] YESNO,"
                strSQL = strSQL & "[bFeaturedPlus] YESNO,"
                strSQL = strSQL & "[bUseSmartRelist] YESNO"
                strSQL = strSQL & ")"

                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try

                If bOK = True Then

                    lDBversion = 47
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString

                    cnn.Execute(strSQL, RecordsAffected)
                End If

            End If

        End If

        'Version 48
        If lDBversion < 48 And bOK = True Then

            ' Step 48 creates Inventory, with its version written only on creation.
            bColExists = cDBCreator.CheckColumnExists("Inventory", "intProductId")

            If bColExists = False Then
                strSQL = "CREATE TABLE Inventory "
                strSQL = strSQL & "("
                strSQL = strSQL & "[intProductId] COUNTER,"
                strSQL = strSQL & "[intSavedItemId] INTEGER,"
                strSQL = strSQL & "[intAutomationId] INTEGER,"
                strSQL = strSQL & "[nvProductName] TEXT(100),"
                strSQL = strSQL & "[nvCustomLabel] TEXT(100),"
                strSQL = strSQL & "[nvFolderName] TEXT(100),"
                strSQL = strSQL & "[intAvailableToList] INTEGER,"
                strSQL = strSQL & "[intScheduled] INTEGER,"
                strSQL = strSQL & "[intActive] INTEGER,"
                strSQL = strSQL & "[intSold] INTEGER,"
                strSQL = strSQL & "[intUnsold] INTEGER,"
                strSQL = strSQL & "[intSuccessRatio] INTEGER,"
                strSQL = strSQL & "[decAverageSellingPrice] DECIMAL,"
                strSQL = strSQL & "[dtLastSubmitted] DATETIME,"
                strSQL = strSQL & "[decAverageUnitCost] DECIMAL,"
                strSQL = strSQL & "[decAverageUnitProfit] DECIMAL,"
                strSQL = strSQL & "[bRestockAlert] YESNO,"
                strSQL = strSQL & "[intVendorId] INTEGER,"
                strSQL = strSQL & "[intAlertLevel] INTEGER,"
                strSQL = strSQL & "[UserId] INTEGER,"
                strSQL = strSQL & "[bInactive] YESNO,"
                strSQL = strSQL & "[txtMemo] MEMO"
                strSQL = strSQL & ")"

                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try

                If bOK = True Then

                    lDBversion = 48
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString

                    cnn.Execute(strSQL, RecordsAffected)
                End If

            End If

        End If

        'Version 49
        If lDBversion < 49 And bOK = True Then

            ' Step 49 creates Vendors under the same rule.
            bColExists = cDBCreator.CheckColumnExists("Vendors", "VendorId")

            If bColExists = False Then
                strSQL = "CREATE TABLE Vendors "
                strSQL = strSQL & "("
                strSQL = strSQL & "[VendorId] COUNTER,"
                strSQL = strSQL & "[UserId] INTEGER,"
                strSQL = strSQL & "[Address1] TEXT(255),"
                strSQL = strSQL & "[Address2] TEXT(255),"
                strSQL = strSQL & "[Address3] TEXT(255),"
                strSQL = strSQL & "[City] TEXT(255),"
                strSQL = strSQL & "[State] TEXT(255),"
                strSQL = strSQL & "[ZipCode] TEXT(45),"
                strSQL = strSQL & "[Country] TEXT(255),"
                strSQL = strSQL & "[Telephone] TEXT(255),"
                strSQL = strSQL & "[Fax] TEXT(255),"
                strSQL = strSQL & "[eMail] TEXT(255),"
                strSQL = strSQL & "[Skype] TEXT(255),"
                strSQL = strSQL & "[SkypePassword] TEXT(255),"
                strSQL = strSQL & "[ChequePayableTo] TEXT(255),"
                strSQL = strSQL & "[CompanyName] TEXT(255),"
                strSQL = strSQL & "[TaxCode] TEXT(255),"
                strSQL = strSQL & "[Notes] MEMO,"
                strSQL = strSQL & "[ContactName] TEXT(255)"

                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
                If bOK = True Then
                    lDBversion = 49
                    strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                    cnn.Execute(strSQL, RecordsAffected)
                End If
            End If
        End If

        ' Step 50 adds ProductId to ListedItems.
        If lDBversion < 50 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("ListedItems", "ProductId")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("ListedItems", "ProductId", cDatabaseCreator.DataType.t_LONG)
                If bColExists = False Then
                    bOK = False
                End If
            End If
            If bOK Then
                lDBversion = 50
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If


        'Version 51
        If lDBversion < 51 And bOK = True Then

            ' Step 51 is judged by QuantityAvailable, a column this step does not add.
            bColExists = cDBCreator.CheckColumnExists("UnsoldItems", "QuantityAvailable")

            If bColExists = False Then
                ' Only the OriginalQuantity result decides bOK.
                bColExists = cDBCreator.AddColumn("UnsoldItems", "QuantityRemaining", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("UnsoldItems", "OriginalQuantity", cDatabaseCreator.DataType.t_INTEGER)
                If bColExists = False Then
                    bOK = False
                End If

            End If
            If bOK Then
                lDBversion = 51
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 52
        If lDBversion < 52 And bOK = True Then

            ' Step 52 adds licence columns to CurrentSettings. Only the LicenseExpiryDate result
            ' decides bOK.
            bColExists = cDBCreator.CheckColumnExists("CurrentSettings", "LicensedVersion")

            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("CurrentSettings", "LicensedVersion", cDatabaseCreator.DataType.t_TEXT, 45)
                bColExists = cDBCreator.AddColumn("CurrentSettings", "PreviousVersionUsed", cDatabaseCreator.DataType.t_TEXT, 45)
                bColExists = cDBCreator.AddColumn("CurrentSettings", "TrialMode", cDatabaseCreator.DataType.t_YESNO)
                bColExists = cDBCreator.AddColumn("CurrentSettings", "LicenseExpiryDate", cDatabaseCreator.DataType.t_DATETIME)
                If bColExists = False Then
                    bOK = False
                Else
                    ' Subscription defaults are written only when the licence columns were just
                    ' added.
                    cSubscriptions.WriteSubscriptionInfo(GardaTorWS.SubscriptionProductType.DalriRa, False, Now)
                    cSubscriptions.WritePreviousVersion(GardaTorWS.SubscriptionProductType.ASError)
                End If

            End If
            If bOK Then
                lDBversion = 52
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 53
        If lDBversion < 53 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("MyMsgsMessages", "IsRead")

            If bColExists = False Then
                ' The old columns are removed before their replacements are added. Only the last
                ' AddColumn result decides bOK.
                bColExists = cDBCreator.RemoveColumn("MyMsgsMessages", "Read")
                bColExists = cDBCreator.RemoveColumn("MyMsgsMessages", "Text")

                bColExists = cDBCreator.RemoveColumn("MyMsgsAlerts", "Read")
                bColExists = cDBCreator.RemoveColumn("MyMsgsAlerts", "Text")

                bColExists = cDBCreator.AddColumn("MyMsgsMessages", "IsRead", cDatabaseCreator.DataType.t_YESNO)
                bColExists = cDBCreator.AddColumn("MyMsgsMessages", "Body", cDatabaseCreator.DataType.t_MEMO)
                bColExists = cDBCreator.AddColumn("MyMsgsMessages", "BodyText", cDatabaseCreator.DataType.t_MEMO)

                bColExists = cDBCreator.AddColumn("MyMsgsAlerts", "IsRead", cDatabaseCreator.DataType.t_YESNO)
                bColExists = cDBCreator.AddColumn("MyMsgsAlerts", "Body", cDatabaseCreator.DataType.t_MEMO)
                bColExists = cDBCreator.AddColumn("MyMsgsAlerts", "BodyText", cDatabaseCreator.DataType.t_MEMO)

                ' bColExists here reflects only MyMsgsAlerts.BodyText.
                If bColExists = False Then
                    bOK = False


                End If
            End If

            If bOK Then

                lDBversion = 53
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 54
        If lDBversion < 54 And bOK = True Then

            bColExists = cDBCreator.CheckColumnExists("MyMsgsMessages", "Email")

            If bColExists = False Then

                ' Only the ParentMessageId result decides bOK.
                bColExists = cDBCreator.AddColumn("MyMsgsMessages", "Email", cDatabaseCreator.DataType.t_TEXT)
                bColExists = cDBCreator.AddColumn("MyMsgsMessages", "ToEmailAddress", cDatabaseCreator.DataType.t_TEXT)
                bColExists = cDBCreator.AddColumn("MyMsgsMessages", "MessageType", cDatabaseCreator.DataType.t_TEXT)
                bColExists = cDBCreator.AddColumn("MyMsgsMessages", "ParentMessageId", cDatabaseCreator.DataType.t_TEXT)
                If bColExists = False Then
                    bOK = False


                End If
            End If

            If bOK Then

                lDBversion = 54
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        If lDBversion < 55 And bOK = True Then


            ' No existence test and the result is ignored, so the step always advances.
            bColExists = cDBCreator.AddColumn("Listings", "SecondChanceEligible", cDatabaseCreator.DataType.t_YESNO)


            If bOK Then

                lDBversion = 55
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        If lDBversion < 56 And bOK = True Then

            ' Step 56 creates SavedItems and fills it from ListedItems.
            bColExists = cDBCreator.CheckColumnExists("SavedItems", "SavedId")

            If bColExists = False Then
                ' It is better to add the table as a whole and then repopulate it from the listeditems table as that gives us today's date
                strSQL = "CREATE TABLE SavedItems "
                strSQL = strSQL & "("
                strSQL = strSQL & "[SavedId] LONG,"
                strSQL = strSQL & "[UpdateTime] DATETIME"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try
                If bOK = True Then

                    ' A separate static recordset, so the method's RS is not involved.
                    Dim RS1 As New Recordset

                    RS1.ActiveConnection = [Global].cnn
                    RS1.CursorType = CursorTypeEnum.adOpenStatic
                    strSQL = "Select SavedItemId from ListedItems"
                    ' Each ListedItems row gets a SavedItems row stamped with the moment of this
                    ' upgrade in UTC, not its own time. 40 listings means 40 separate INSERTs.
                    RS1.Open(strSQL)

                    While Not RS1.EOF
                        strSQL = "INSERT into SavedItems ([SavedId],[UpdateTime]) VALUES ("
                        ' Example: SavedItemId 15 gives VALUES (15,'...'), where the quoted part
                        ' is the upgrade time after DateToDB has formatted it.
                        strSQL += RS1.Fields("SavedItemId").Value & ",'" & DateToDB(Now.ToUniversalTime.ToString) & "')"
                        ' Declared inside the loop and reset to 0 before each INSERT. It receives
                        ' the rows inserted and is not tested.
                        Dim lRes As Integer
                        lRes = 0
                        cnn.Execute(strSQL, lRes)
                        RS1.MoveNext()
                    End While
                    RS1.Close()


                End If

            End If

            If bOK Then

                lDBversion = 56
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 57

        If lDBversion < 57 And bOK = True Then


            ' No existence test and the result is ignored, so the step always advances.
            bColExists = cDBCreator.AddColumn("Winners", "OrderId", cDatabaseCreator.DataType.t_TEXT, 45)


            If bOK Then

                lDBversion = 57
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 58

        If lDBversion < 58 And bOK = True Then


            ' No existence test and the results are ignored, so the step always advances.
            bColExists = cDBCreator.AddColumn("SiteInfo", "LabelPrinterName", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("SiteInfo", "InvoicePrinterName", cDatabaseCreator.DataType.t_TEXT, 45)

            If bOK Then

                lDBversion = 58
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        ' There is no step 59, so a database at 58 moves straight to 60.
        If lDBversion < 60 And bOK = True Then

            ' No existence test. None of these results are checked, so the step always advances.
            bColExists = cDBCreator.AddColumn("Listings", "RelistItemParentId", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Listings", "SecondChanceOriginalItemId", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Listings", "ListingType", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Listings", "LeadCount", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("Listings", "NewLeadCount", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("Listings", "TotalQuestionCount", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("Listings", "ReserveMet", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Listings", "TimeLeft", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("Listings", "Inactive", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Listings", "OrderId", cDatabaseCreator.DataType.t_TEXT, 45)

            If bOK Then
                lDBversion = 60
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 61
        If lDBversion < 61 And bOK = True Then

            ' Step 61 creates Orders with an id and an update time. Step 62 adds the rest of its
            ' columns.
            bColExists = cDBCreator.CheckColumnExists("Orders", "OrderId")

            If bColExists = False Then
                strSQL = "CREATE TABLE Orders "
                strSQL = strSQL & "("
                strSQL = strSQL & "[OrderId] TEXT(45),"
                strSQL = strSQL & "[UpdateTime] DATETIME"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try


            End If

            If bOK Then

                lDBversion = 61
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'version 62
        If lDBversion < 62 And bOK = True Then

            ' No existence tests. Results are ignored, so only the version write can fail this
            ' step.
            bColExists = cDBCreator.AddColumn("Winners", "TotalPrice", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Winners", "AmountPaid", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Winners", "BestOfferSale", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Winners", "BuyerMessage", cDatabaseCreator.DataType.t_MEMO)

            bColExists = cDBCreator.AddColumn("Orders", "TotalPrice", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Orders", "SubTotalPrice", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Orders", "OrderStatus", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Orders", "AmountSaved", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Orders", "AdjustmentAmount", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Orders", "CurrencyId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("Orders", "AmountPaid", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Orders", "CheckoutStatus", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Orders", "CreatedTime", cDatabaseCreator.DataType.t_DATETIME)
            bColExists = cDBCreator.AddColumn("Orders", "CreatingUserRole", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Orders", "eBayUserId", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Orders", "ShippingService", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Orders", "ShippingServiceCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Orders", "ShippingInsuranceCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("Orders", "ExpeditedService", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Orders", "eBayPaymentStatus", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Orders", "PaymentMethod", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Orders", "CheckoutStatusModified", cDatabaseCreator.DataType.t_DATETIME)

            If bOK Then

                lDBversion = 62
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 63
        If lDBversion < 63 And bOK = True Then

            ' Step 63 creates Invoices with only UserId, then adds the remaining columns one by
            ' one.
            bColExists = cDBCreator.CheckColumnExists("Invoices", "UserId")

            If bColExists = False Then
                strSQL = "CREATE TABLE Invoices "
                strSQL = strSQL & "("
                strSQL = strSQL & "[UserId] LONG"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try


            End If
            ' Column results are not checked. The step advances whenever the table creation did
            ' not throw.
            bColExists = cDBCreator.AddColumn("Invoices", "UseLogoOnInvoice", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Invoices", "UseShopLogoOnInvoice", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Invoices", "LogoPath", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("Invoices", "AddPhoneToLabel", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Invoices", "SellerWebsiteURL", cDatabaseCreator.DataType.t_TEXT, 75)
            bColExists = cDBCreator.AddColumn("Invoices", "AddBuyerEmailToInvoice", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Invoices", "AddBuyerPhoneToInvoice", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Invoices", "AddBuyerPhoneToLabel", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Invoices", "ShowGalleryImage", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("Invoices", "PersonalMessage1", cDatabaseCreator.DataType.t_TEXT, 75)
            bColExists = cDBCreator.AddColumn("Invoices", "PersonalMessage2", cDatabaseCreator.DataType.t_TEXT, 75)
            bColExists = cDBCreator.AddColumn("Invoices", "PersonalMessage3", cDatabaseCreator.DataType.t_TEXT, 75)
            bColExists = cDBCreator.AddColumn("Invoices", "PersonalMessage4", cDatabaseCreator.DataType.t_TEXT, 75)
            bColExists = cDBCreator.AddColumn("Invoices", "PersonalMessage5", cDatabaseCreator.DataType.t_TEXT, 75)
            bColExists = cDBCreator.AddColumn("Invoices", "PersonalMessage6", cDatabaseCreator.DataType.t_TEXT, 75)


            If bOK Then

                lDBversion = 63
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'Version 64
        If lDBversion < 64 And bOK = True Then

            ' Step 64 builds ShippingOptions and PaymentOptions the same way, starting each table
            ' from a single SavedItemId column.
            bColExists = cDBCreator.CheckColumnExists("ShippingOptions", "SavedItemId")

            If bColExists = False Then
                strSQL = "CREATE TABLE ShippingOptions "
                strSQL = strSQL & "("
                strSQL = strSQL & "[SavedItemId] LONG"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try


            End If
            ' As above, only the CREATE TABLE statements can stop this step. The AddColumn results
            ' are ignored.
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService1Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService1Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService1AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService1Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService1AddSurcharge", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService1SurchargeVal", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService2Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService2Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService2AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService2Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService2AddSurcharge", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService2SurchargeVal", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService3Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService3Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService3AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService3Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService3AddSurcharge", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService3SurchargeVal", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService4Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService4Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService4AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService4Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService4AddSurcharge", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService4SurchargeVal", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService5Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService5Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService5AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService5Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService5AddSurcharge", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "ShippingService5SurchargeVal", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "GetItFast", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "DispatchTimeMax", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService1Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService1Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService1AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService1Locations", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService1Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService2Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService2Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService2AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService2Locations", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService2Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService3Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService3Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService3AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService3Locations", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService3Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService4Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService4Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService4AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService4Locations", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService4Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService5Option", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService5Cost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService5AdditionalCost", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService5Locations", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlShippingService5Priority", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "IntlAddnlShiptoLocations", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "PaisaPayAccepted", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "DigitalDeliveryDetailsMethod", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "DigitalDeliveryDetailsRequirements", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "DigitalDeliveryDetailsInstructions", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("ShippingOptions", "DigitalDeliveryDetailsURL", cDatabaseCreator.DataType.t_MEMO)

            ' PaymentOptions is checked and created even when ShippingOptions failed. Only the
            ' version write needs bOK.
            bColExists = cDBCreator.CheckColumnExists("PaymentOptions", "SavedItemId")

            If bColExists = False Then
                strSQL = "CREATE TABLE PaymentOptions "
                strSQL = strSQL & "("
                strSQL = strSQL & "[SavedItemId] LONG"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try


            End If
            bColExists = cDBCreator.AddColumn("PaymentOptions", "NowandNew", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "ImmediatePayRequired", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "ApplyShippingDiscount", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "ProxyItem", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "VATPercent", cDatabaseCreator.DataType.t_SINGLE)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "PaymentInstructions", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "InsuranceOption", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "InsuranceFee", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "DomesticInsuranceOption", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "DomesticInsuranceFee", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "PackagingHandlingCosts", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "InternationalPackagingHandlingCosts", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "PayPalAccepted", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "PayPalEmailAddress", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "GiftIcon", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "GiftExpressShipping", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "GiftShipToRecipient", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "GiftWrap", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "SalesTaxPercent", cDatabaseCreator.DataType.t_SINGLE)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "SalesTaxState", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "ShippingInTax", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "UseTaxTable", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "CashOnPickupAccepted", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "CCAccepted", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "AmEx", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "Discover", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "VisaMastercard", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "COD", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "CODPrePayDelivery", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "PostalTransfer", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "MOCashiers", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "PersonalCheck", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "MoneyXferAccepted", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "MoneyXferAcceptedinCheckout", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "PaymentOther", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "OtherOnlinePayments", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "PaymentSeeDescription", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("PaymentOptions", "Escrow", cDatabaseCreator.DataType.t_YESNO)

            ' Three ListedItems columns are added in the same step.
            bColExists = cDBCreator.AddColumn("ListedItems", "UniqueId", cDatabaseCreator.DataType.t_TEXT, 255)
            bColExists = cDBCreator.AddColumn("ListedItems", "DurationString", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("ListedItems", "ProductType", cDatabaseCreator.DataType.t_TEXT, 45)

            If bOK Then

                lDBversion = 64
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If


        'version 65
        If lDBversion < 65 And bOK = True Then

            ' Step 65 adds return-policy and dispatch columns to Preferences without existence
            ' tests.
            bColExists = cDBCreator.AddColumn("Preferences", "ReturnsAccepted", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Preferences", "RefundType", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Preferences", "ReturnsWithin", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Preferences", "ReturnShippingPaidBy", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("Preferences", "MaxDispatch", cDatabaseCreator.DataType.t_INTEGER)

            If bOK Then

                lDBversion = 65
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
                ' These defaults are set after the version is written. If they fail, the step is
                ' not repeated. Every existing row gets ReturnsNotAccepted and MaxDispatch 5.
                strSQL = "Update Preferences set ReturnsAccepted='ReturnsNotAccepted'"
                cnn.Execute(strSQL, RecordsAffected)
                strSQL = "Update Preferences set MaxDispatch=5"
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If
        'version 66
        If lDBversion < 66 And bOK = True Then
            ' Step 66 creates UserImages with an auto-numbered id, then adds its other columns.
            bColExists = cDBCreator.CheckColumnExists("UserImages", "intUserImageId")

            If bColExists = False Then
                strSQL = "CREATE TABLE UserImages "
                strSQL = strSQL & "("
                strSQL = strSQL & "[intUserImageId] COUNTER"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try


            End If
            ' The AddColumn results are ignored. Only the CREATE TABLE can stop this step.
            bColExists = cDBCreator.AddColumn("UserImages", "intUserId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("UserImages", "nvImageFilename", cDatabaseCreator.DataType.t_TEXT)
            bColExists = cDBCreator.AddColumn("UserImages", "nvImageName", cDatabaseCreator.DataType.t_TEXT)
            bColExists = cDBCreator.AddColumn("UserImages", "nvRemoteFilename", cDatabaseCreator.DataType.t_TEXT)
            If bOK Then

                lDBversion = 66
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If
        'version 67
        If lDBversion < 67 And bOK = True Then
            ' Step 67 creates tblLogging with an auto-numbered id, then adds time, text and type
            ' columns.
            bColExists = cDBCreator.CheckColumnExists("tblLogging", "intLogEntryId")

            If bColExists = False Then
                strSQL = "CREATE TABLE tblLogging "
                strSQL = strSQL & "("
                strSQL = strSQL & "[intLogEntryId] COUNTER"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try


            End If
            ' The AddColumn results are ignored. Only the CREATE TABLE can stop this step.
            bColExists = cDBCreator.AddColumn("tblLogging", "dtTimeStamp", cDatabaseCreator.DataType.t_DATETIME)
            bColExists = cDBCreator.AddColumn("tblLogging", "txtLog", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblLogging", "intLogType", cDatabaseCreator.DataType.t_INTEGER)
            If bOK Then

                lDBversion = 67
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'version 68
        If lDBversion < 68 And bOK = True Then


            ' Step 68 adds a saved-listing name and an SKU to ListedItems, but only when the name
            ' column is missing.
            bColExists = cDBCreator.CheckColumnExists("ListedItems", "txtSavedListingName")

            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("ListedItems", "txtSavedListingName", cDatabaseCreator.DataType.t_TEXT)
                bColExists = cDBCreator.AddColumn("ListedItems", "txtSKU", cDatabaseCreator.DataType.t_TEXT)
                ' Existing rows get empty strings instead of Null in the two new columns.
                strSQL = "update listedItems set txtSavedListingName=''"
                cnn.Execute(strSQL, RecordsAffected)
                strSQL = "update listedItems set txtSKU=''"
                cnn.Execute(strSQL, RecordsAffected)
            End If

            If bOK Then

                lDBversion = 68
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        'version 69
        If lDBversion < 69 And bOK = True Then

            ' Step 69 adds intAttributeType to CatsAttributes and raises the categories reset
            ' flag.
            bColExists = cDBCreator.CheckColumnExists("CatsAttributes", "intAttributeType")

            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("CatsAttributes", "intAttributeType", cDatabaseCreator.DataType.t_INTEGER)
            End If


            If bOK Then

                lDBversion = 69
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
                ' Other code reads this flag. It is set only on the start where this step runs,
                ' because the version write stops it repeating.
                resetCategoriesRequired = True
            End If
        End If

        'version 70
        If lDBversion < 70 And bOK = True Then

            ' Step 70 creates tblSavedListings and adds its columns.
            bColExists = cDBCreator.CheckColumnExists("tblSavedListings", "intsavedlistingid")
            If bColExists = False Then
                strSQL = "CREATE TABLE tblSavedListings "
                strSQL = strSQL & "("
                strSQL = strSQL & "[intsavedlistingid] COUNTER"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try


            End If
            ' The AddColumn results are ignored. Only the CREATE TABLE can stop this step.
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intOldSavedListingId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intUserId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtItemTitle", cDatabaseCreator.DataType.t_TEXT)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtItemSubtitle", cDatabaseCreator.DataType.t_TEXT)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intMainCategoryId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intSecondaryCategoryId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvListingDuration", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intCurrency", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intCountry", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvRegionId", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intQuantity", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvLocation", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intCurrencyId", cDatabaseCreator.DataType.t_TEXT, 5)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "decStartPrice", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "decReservePrice", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "decBinPrice", cDatabaseCreator.DataType.t_CURRENCY)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "bBestOffer", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtPaymentMethods", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvListingType", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtShippingOptions", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvInsuranceOption", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvReturnsAccepted", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intMaxDispatchTime", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvRefundType", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvReturnsWithin", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvReturnPostage", cDatabaseCreator.DataType.t_TEXT, 45)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "bPrivateListing", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "nvPaypalEmailAddress", cDatabaseCreator.DataType.t_TEXT)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "bImmediatePayment", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtShipToLocations", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtAuctionTitle", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtBody", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intPreferenceId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intTemplateId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtPictures", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtSavedListingName", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtMainDescription", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtItemSpecifics", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtSKU", cDatabaseCreator.DataType.t_TEXT)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "bCrossborderTrade", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtExcludeShipToLocations", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtIntShippingOptions", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "bCounter", cDatabaseCreator.DataType.t_YESNO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtCalculatedShipping", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtVideoHTML", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtFLVFilename", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtPaymentPolicy", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtReturnsPolicy", cDatabaseCreator.DataType.t_MEMO)
            bColExists = cDBCreator.AddColumn("tblSavedListings", "txtAdditionalInformation", cDatabaseCreator.DataType.t_MEMO)


            If bOK Then

                lDBversion = 70
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)

            End If

        End If

        ' Step 71 only raises updateShipToLocations and records the version.
        If lDBversion < 71 And bOK = True Then
            ' The flag is raised for other code only on the start that passes version 70.
            [Global].updateShipToLocations = True

            If bOK Then

                lDBversion = 71
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        'version 72

        If lDBversion < 72 And bOK = True Then
            ' Step 72 adds one Payments column and the bRedWatermark flag that GetUserInfo reads.
            ' From here on the AddColumn results are not tested.
            bColExists = cDBCreator.CheckColumnExists("Payments", "MoneyXferAtCheckout")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("Payments", "MoneyXferAtCheckout", cDatabaseCreator.DataType.t_YESNO)
            End If

            bColExists = cDBCreator.CheckColumnExists("UserPreferences", "bRedWatermark")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("UserPreferences", "bRedWatermark", cDatabaseCreator.DataType.t_YESNO)
            End If

            If bOK Then

                lDBversion = 72
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
                ' Raised again for other code, but only on the start that passes version 71.
                resetCategoriesRequired = True
            End If
        End If

        'version 73
        If lDBversion < 73 And bOK = True Then
            ' Steps 73 and 74 both raise upgradeListings. A database below 73 passes both on one
            ' start.
            [Global].upgradeListings = True

            If bOK Then

                lDBversion = 73
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        'version 74
        If lDBversion < 74 And bOK = True Then
            ' Step 74 repeats the flag from step 73, so a database already at 73 still raises it.
            [Global].upgradeListings = True

            If bOK Then

                lDBversion = 74
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If

        End If

        'version 75
        If lDBversion < 75 And bOK = True Then
            ' Step 75 adds nvListingEnhancements to tblSavedListings.
            bColExists = cDBCreator.CheckColumnExists("tblSavedListings", "nvListingEnhancements")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("tblSavedListings", "nvListingEnhancements", cDatabaseCreator.DataType.t_TEXT)
            End If


            If bOK Then

                lDBversion = 75
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If


        If lDBversion < 76 And bOK = True Then

            ' Step 76 creates tblItemCondition, judged present by intConditionId, one of the
            ' columns added after creation.
            bColExists = cDBCreator.CheckColumnExists("tblItemCondition", "intConditionId")
            If bColExists = False Then
                strSQL = "CREATE TABLE tblItemCondition "
                strSQL = strSQL & "("
                strSQL = strSQL & "[intCategoryId] INTEGER"
                strSQL = strSQL & ")"
                Try
                    cnn.Execute(strSQL)
                Catch ex As Exception
                    bOK = False
                End Try


            End If
            ' The AddColumn results are ignored. Only the CREATE TABLE can stop this step.
            bColExists = cDBCreator.AddColumn("tblItemCondition", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblItemCondition", "intConditionId", cDatabaseCreator.DataType.t_INTEGER)
            bColExists = cDBCreator.AddColumn("tblItemCondition", "nvItemCondition", cDatabaseCreator.DataType.t_TEXT)

            If bOK Then

                lDBversion = 76
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
                ' Raised for other code only on the start that passes version 75.
                resetCategoriesRequired = True
            End If

        End If

        If lDBversion < 77 And bOK = True Then
            ' Step 77 adds the item condition id to saved listings.
            bColExists = cDBCreator.CheckColumnExists("tblSavedListings", "intItemConditionId")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("tblSavedListings", "intItemConditionId", cDatabaseCreator.DataType.t_INTEGER)
            End If

            If bOK Then

                lDBversion = 77
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        If lDBversion < 78 And bOK = True Then
            ' Step 78 adds intSiteId to Categories.
            bColExists = cDBCreator.CheckColumnExists("Categories", "intSiteId")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("Categories", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
            End If

            If bOK Then

                lDBversion = 78
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        If lDBversion < 79 And bOK = True Then
            ' Step 79 adds a deleted flag to saved listings.
            bColExists = cDBCreator.CheckColumnExists("tblSavedListings", "bDeleted")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("tblSavedListings", "bDeleted", cDatabaseCreator.DataType.t_YESNO)
            End If

            If bOK Then

                lDBversion = 79
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If


        If lDBversion < 80 And bOK = True Then
            ' Step 80 adds an updated flag to saved listings.
            bColExists = cDBCreator.CheckColumnExists("tblSavedListings", "bUpdated")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("tblSavedListings", "bUpdated", cDatabaseCreator.DataType.t_YESNO)
            End If

            If bOK Then

                lDBversion = 80
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If


        If lDBversion < 81 And bOK = True Then
            ' Step 81 adds nvGallery24 to TemplateInfo and then calls cTemplates.GetGalleryView24.
            bColExists = cDBCreator.CheckColumnExists("TemplateInfo", "nvGallery24")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("TemplateInfo", "nvGallery24", cDatabaseCreator.DataType.t_MEMO)

            End If


            ' The result is not checked, so this step always advances.
            bColExists = cTemplates.GetGalleryView24()


            If bOK Then

                lDBversion = 81
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If


        If lDBversion < 82 And bOK = True Then
            ' Step 82 adds bMetric to saved listings.
            bColExists = cDBCreator.CheckColumnExists("tblSavedListings", "bMetric")
            If bColExists = False Then
                bColExists = cDBCreator.AddColumn("tblSavedListings", "bMetric", cDatabaseCreator.DataType.t_YESNO)
            End If

            If bOK Then

                lDBversion = 82
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        If lDBversion < 83 And bOK = True Then
            ' Step 83 adds intSiteId to both package tables. Only ShipPackages is tested.
            bColExists = cDBCreator.CheckColumnExists("ShipPackages", "intSiteId")
            If bColExists = False Then

                bColExists = cDBCreator.AddColumn("ShipPackages", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("ShipPackageServiceMapping", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
            End If

            If bOK Then

                lDBversion = 83
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If


        If lDBversion < 84 And bOK = True Then
            ' Step 84 adds three insurance columns, judged present by nvIntInsuranceOption.
            bColExists = cDBCreator.CheckColumnExists("tblSavedListings", "nvIntInsuranceOption")
            If bColExists = False Then

                bColExists = cDBCreator.AddColumn("tblSavedListings", "nvIntInsuranceOption", cDatabaseCreator.DataType.t_TEXT, 45)
                bColExists = cDBCreator.AddColumn("tblSavedListings", "decInsuranceFee", cDatabaseCreator.DataType.t_CURRENCY)
                bColExists = cDBCreator.AddColumn("tblSavedListings", "decIntInsuranceFee", cDatabaseCreator.DataType.t_CURRENCY)
            End If

            If bOK Then

                lDBversion = 84
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        ' adding intSiteId to the categories tables which are all in the Categories database but is matched with the selected sites table
        If lDBversion < 85 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("CategoriesAttribute2CS", "intSiteId")
            If bColExists = False Then

                ' Only CategoriesAttribute2CS is tested. If it has intSiteId, the other tables are
                ' not touched.
                bColExists = cDBCreator.AddColumn("CategoriesAttribute2CS", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("CatsAttributes", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("CatsAttributeValues", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("CatsCharacteristicsSet", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("CatsDependencies", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("CatsDependencyValues", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)

            End If

            If bOK Then

                lDBversion = 85
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If


        If lDBversion < 86 And bOK = True Then
            bColExists = cDBCreator.CheckColumnExists("PreviousCategories", "intSiteId")
            If bColExists = False Then

                ' Only PreviousCategories is tested. If it has intSiteId, Preferences and Paypal
                ' are not touched.
                bColExists = cDBCreator.AddColumn("PreviousCategories", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("Preferences", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)
                bColExists = cDBCreator.AddColumn("Paypal", "intSiteId", cDatabaseCreator.DataType.t_INTEGER)

            End If

            If bOK Then

                lDBversion = 86
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        ' Step 87 changes only data, not schema.
        If lDBversion < 87 And bOK = True Then

            ' Every upload row is marked unsent. The version write stops this from repeating.
            strSQL = "UPDATE uploadFiles set [SentToServer]=false"
            cnn.Execute(strSQL, RecordsAffected)

            If bOK Then

                lDBversion = 87
                strSQL = "UPDATE DatabaseVersion set [DatabaseVersion]=" & lDBversion.ToString
                cnn.Execute(strSQL, RecordsAffected)
            End If
        End If

        ' This is reached only when no step left the method early. The version UPDATEs are outside
        ' any Try, so an error in one of them leaves the method at once and skips this call.
        cLogging.startLog()
    End Sub

End Module
