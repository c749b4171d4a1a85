Imports DalvoDex.BrireRa
Imports System.Data.SqlServerCe
Imports DalvoDex.SWBackgroundService
Imports System.Security.Cryptography
''' <summary>
''' Sits between the handheld screens and the data-access objects. Each Dao field starts as Nothing,
''' is created by the first call that needs it, and is then reused for the life of this instance.
''' Every wrapper below handles failure the same way: it writes a Debug line, which appears only in
''' builds with DEBUG defined, and rethrows, so callers always receive the exception.
''' </summary>
Public Class ServiceRemote
    ''' <summary>
    ''' Created together with the instance. CreateOutboundLine and CreateOutboundLine2 are the only
    ''' methods that call it directly instead of through a Dao.
    ''' </summary>
    Dim DalvodexAMService As New DalvoDex.BrireRa.DalvodexAMService
    ''' <summary>
    ''' Used only by Synchronize, to fetch the city rows it writes to the cities file. Each Dao
    ''' field has the same name as its type. In expressions the name binds to the field, and after
    ''' New it names the type, which is how the creation lines read as they do.
    ''' </summary>
    Dim TmtCitiesDao As TmtCitiesDao
    ''' <summary>
    ''' Used only by Synchronize for the plant rows. Each row carries its city id, which links the
    ''' plants file to the cities file.
    ''' </summary>
    Dim TmtPlantsDao As TmtPlantsDao
    ''' <summary>
    ''' Used only by Synchronize for the depot rows. Each row carries the plant id that
    ''' TmtDepotsGetListLocal later groups by.
    ''' </summary>
    Dim TmtDepotsDao As TmtDepotsDao
    ''' <summary>
    ''' Synchronize reads the owner-depot rows through this Dao with findTmtOwnerDepotsVL1. No other
    ''' method in this class calls it.
    ''' </summary>
    Dim TmtOwnersDao As TmtOwnersDao
    ''' <summary>
    ''' Shared by Login, LoginService, Logout and ChangePassword. Whichever of them runs first
    ''' creates the instance, and the other three reuse it.
    ''' </summary>
    Dim TscUsersDao As TscUsersDao
    ''' <summary>
    ''' Serves every LPN transfer, relocation and LPN lookup below, plus
    ''' VinOutboundOrdersContainsLpn, so all of them share one instance.
    ''' </summary>
    Dim TinLpnsDao As TinLpnsDao
    ''' <summary>
    ''' Serves the task type list, the paged task list and its count, pause, resume and complete,
    ''' and the single task lookup by key.
    ''' </summary>
    Dim TmtTasksDao As TmtTasksDao
    ''' <summary>
    ''' Serves the item and unit-of-measure lookups. The later findVmtItemsVo5CriteriaByCode method
    ''' goes through TibInboundOrdersDao instead, even though VmtItemsVo5GetListByCode reaches a Dao
    ''' method of that same name here.
    ''' </summary>
    Dim TmtItemsDao As TmtItemsDao
    ''' <summary>
    ''' The most widely used Dao in this class. Inbound line creation, inbound containers, label
    ''' printing, and the later paged order, provider, inbound type, item and picking calls all run
    ''' through it.
    ''' </summary>
    Dim TibInboundOrdersDao As TibInboundOrdersDao
    ''' <summary>
    ''' Serves the inbound order lines, read either by order id or by packing slip and code.
    ''' </summary>
    Dim TibInboundOrderLinesDao As TibInboundOrderLinesDao
    Dim TlyRackPositionsDao As TlyRackPositionsDao
    ''' <summary>
    ''' Serves the putaway task lookup, confirm and reassign calls, and the set and release of a
    ''' putaway location.
    ''' </summary>
    Dim TinPutawayTasksDao As TinPutawayTasksDao
    ''' <summary>
    ''' Serves the picking task lookup, container open and close, line navigation, picking line
    ''' creation, and the paged LPN list with its count.
    ''' </summary>
    Dim TobPickingTasksDao As TobPickingTasksDao
    Dim TobOutboundTasksDao As TobOutboundTasksDao
    ''' <summary>
    ''' Serves the picking task line views: the current line, a chosen line, and the paged lists by
    ''' task and by task plus code.
    ''' </summary>
    Dim TobPickingTasklinesDao As TobPickingTasklinesDao
    Dim TlyPlatformsDao As TlyPlatformsDao
    Dim TlyTrafficAreasDao As TlyTrafficAreasDao
    Dim VlyLocationsDao As VlyLocationsDao
    Dim TobOutboundOrdersDao As TobOutboundOrdersDao
    Dim TinPackingSlipDao As TinPackingSlipDao
    ''' <summary>
    ''' Serves only TinTransactionLpnMove.
    ''' </summary>
    Dim TinTransactionLpnsDao As TinTransactionLpnsDao
    Dim TobPalletTasksDao As TobPalletTasksDao
    Dim TobPackingTasksDao As TobPackingTasksDao
    Dim TmtCasesDao As TmtCasesDao
    Dim TobPackingOrderlinesDao As TobPackingOrderlinesDao
    Dim TmtItemListValuesDao As TmtItemListValuesDao
    Dim TinLpnItemsDao As TinLpnItemsDao
    ''' <summary>
    ''' Serves the inventory count and cycle counting calls. It also serves getRepositoryURL and
    ''' DeleteBooking.
    ''' </summary>
    Dim TinInventoryTaskDao As TinInventoryTaskDao
    Dim TinReplenishTasksDao As TinReplenishTasksDao
    Dim TmtQualityStatesDao As TmtQualityStatesDao
    ''' <summary>
    ''' The field name differs from its type, RegulatoryDao. It serves the two inbound work task
    ''' line methods near the end of the class.
    ''' </summary>
    Dim TmtRegulatoryDao As RegulatoryDao
    ''' <summary>
    ''' Serves only the booking lookup by reference.
    ''' </summary>
    Dim TobBookingDao As TobBookingDao

    ''' <summary>
    ''' Rewrites the four local lookup files used at sign-in, one record per line with fields joined
    ''' by ';'. The order is cities, plants, depots, owner-depots. A failure stops the sequence: the
    ''' file being written may be left empty or partial, and the files after it keep their previous
    ''' contents.
    ''' </summary>
    Public Sub Synchronize()
        ' The directory and each resource file name are joined as plain text with no separator
        ' added, so each path is only valid when one of the two parts already carries the
        ' separator. The four reader methods below build the same four paths in the same way, so a
        ' change to how a path is formed here must be made in the matching reader too.
        Dim strFileDir As String = _Definitions.CurrentDirectory
        Dim TmtOwnerDepotsFile As String = strFileDir & My.Resources.TmtOwnerDepotsFile
        Dim TmtPlantsFile As String = strFileDir & My.Resources.TmtPlantsFile
        Dim TmtDepotsFile As String = strFileDir & My.Resources.TmtDepotsFile
        Dim TmtCitiesFile As String = strFileDir & My.Resources.TmtCitiesFile
        Dim fw As IO.StreamWriter
        ' Once the file is deleted the old content is gone, even if the Dao call below fails. A
        ' missing cities file reads back as an empty list.
        If IO.File.Exists(TmtCitiesFile) Then
            IO.File.Delete(TmtCitiesFile)
        End If

        ' The Using block disposes the writer even when the Dao call throws, so the handle is
        ' released. The cities file then holds only the lines written before the failure, or none
        ' at all.
        Using w As IO.StreamWriter = IO.File.CreateText(TmtCitiesFile)
            If TmtCitiesDao Is Nothing Then
                TmtCitiesDao = New TmtCitiesDao
            End If
            ' If the Dao returned Nothing, the For Each below would throw a NullReferenceException
            ' and the file would stay empty. An empty array simply leaves an empty file, which
            ' TmtCitiesGetListLocal reads back as an empty list.
            Dim result As TmtCitiesVLSDO() = TmtCitiesDao.findTmtCitiesVL1()
            For Each value As TmtCitiesVLSDO In result
                ' The id;name layout must match TmtCitiesGetListLocal, which splits on ';' and
                ' reads fields by position. A ';' inside a city name cuts the name short when read
                ' back. In the three-field files it shifts the parent id, and CLng then fails.
                w.WriteLine(value.CitId & ";" & value.CitName)
            Next
            ' Flushing before End Using pushes the buffered lines to disk while the writer is
            ' still open.
            w.Flush()
        End Using

        ' This block runs only if the cities block finished. An exception there leaves Synchronize
        ' before this line is reached.
        If IO.File.Exists(TmtPlantsFile) Then
            IO.File.Delete(TmtPlantsFile)
        End If
        ' fw is shared by the plants, depots and owner-depots blocks. Each Finally disposes it
        ' before the next CreateText reassigns it, so only one file is open at a time. CreateText
        ' sits outside the Try, so if it throws, that block's Finally does not run.
        fw = IO.File.CreateText(TmtPlantsFile)
        Try

            If TmtPlantsDao Is Nothing Then
                TmtPlantsDao = New TmtPlantsDao
            End If
            ' Plants are written in the order the Dao returns them. TmtPlantsGetListLocal keeps
            ' that order inside each city's list, so screens show plants in Dao order.
            Dim resultPlants As TmtPlantsVLSDO() = TmtPlantsDao.findTmtPlantsVL1()
            For Each value As TmtPlantsVLSDO In resultPlants
                ' The id;name;cityId layout must match TmtPlantsGetListLocal, which groups plants
                ' by the third field.
                fw.WriteLine(value.PltId & ";" & value.PltName & ";" & value.PltCityId)
            Next
            fw.Flush()

        Finally
            If fw IsNot Nothing Then
                fw.Dispose()
            End If
        End Try

        If IO.File.Exists(TmtDepotsFile) Then
            IO.File.Delete(TmtDepotsFile)
        End If
        fw = IO.File.CreateText(TmtDepotsFile)
        Try

            If TmtDepotsDao Is Nothing Then
                TmtDepotsDao = New TmtDepotsDao
            End If
            ' Depot rows keep the Dao order. A depot is found later only under the plant id
            ' written in its third field, so it appears under a plant only when that id matches
            ' the plant's PltId.
            Dim result As TmtDepotsVLSDO() = TmtDepotsDao.findTmtDepotsVL1()
            For Each value As TmtDepotsVLSDO In result
                ' The id;name;plantId layout must match TmtDepotsGetListLocal, which groups depots
                ' by the third field.
                fw.WriteLine(value.DptId & ";" & value.DptName & ";" & value.DptPlantId)
            Next
            fw.Flush()

        Finally
            If fw IsNot Nothing Then
                fw.Dispose()
            End If
        End Try


        If IO.File.Exists(TmtOwnerDepotsFile) Then
            IO.File.Delete(TmtOwnerDepotsFile)
        End If
        fw = IO.File.CreateText(TmtOwnerDepotsFile)
        Try

            If TmtOwnersDao Is Nothing Then
                TmtOwnersDao = New TmtOwnersDao
            End If
            ' The rows are written one per owner and depot pairing. If the same owner is linked to
            ' two depots, the file gets two lines that differ only in the last field.
            Dim result As TmtOwnerDepotsVLSDO() = TmtOwnersDao.findTmtOwnerDepotsVL1()
            For Each value As TmtOwnerDepotsVLSDO In result
                ' Each row is written as it comes, and nothing here merges rows with the same
                ' OwnId. An owner can therefore appear once for each depot id, and
                ' TmtOwnerDepotsGetListLocal groups the rows by that third field.
                fw.WriteLine(value.OwnId & ";" & value.OwnName & ";" & value.OdpDepotId)
            Next
            fw.Flush()

        Finally
            If fw IsNot Nothing Then
                fw.Dispose()
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Returns cities in file order. A missing file gives an empty list, not an error. Any line
    ''' without a ';', including a blank line, makes results(1) throw, and a non-numeric id makes
    ''' CLng throw.
    ''' </summary>
    Public Function TmtCitiesGetListLocal() As List(Of TmtCitiesVLSDO)
        ' The list is created before the file check. A missing file therefore returns an empty
        ' list that is never Nothing, and callers can loop over it without a test.
        Dim rtn As New List(Of TmtCitiesVLSDO)
        Dim strFileDir As String = _Definitions.CurrentDirectory
        Dim TmtCitiesFile As String = strFileDir & My.Resources.TmtCitiesFile
        Dim results As String()
        Dim value As TmtCitiesVLSDO
        If IO.File.Exists(TmtCitiesFile) Then
            ' OpenText reads UTF-8, the same encoding File.CreateText used when Synchronize wrote
            ' the file, so non-ASCII names come back unchanged.
            Using r As IO.StreamReader = IO.File.OpenText(TmtCitiesFile)
                ' Peek returns -1 only at end of stream, so every remaining line is read.
                While (r.Peek() >= 0)
                    results = r.ReadLine().Split(New Char() {";"c})
                    value = New TmtCitiesVLSDO
                    ' CLng accepts any numeric text and rounds it, so 3.6 becomes 4 instead of
                    ' failing. Only text that is not numeric makes it throw.
                    value.CitId = CLng(results(0))
                    value.CitName = results(1)
                    rtn.Add(value)
                End While
            End Using
        End If
        Return rtn
    End Function
    ''' <summary>
    ''' Returns a Hashtable keyed by the boxed Long city id; each value is a List(Of TmtPlantsVLSDO)
    ''' in file order. Lookups must use a Long key: an Integer 7 is not equal to a Long 7 as a
    ''' Hashtable key, so rtn(7) finds nothing while rtn(7L) does. A city with no plants has no
    ''' entry, so its lookup returns Nothing, not an empty list.
    ''' </summary>
    Public Function TmtPlantsGetListLocal() As Hashtable
        ' Each value stored in the Hashtable is a List(Of TmtPlantsVLSDO) held as Object. Callers
        ' must cast an entry back with DirectCast or CType before using it as a list.
        Dim rtn As New Hashtable
        Dim strFileDir As String = _Definitions.CurrentDirectory
        Dim TmtPlantsFile As String = strFileDir & My.Resources.TmtPlantsFile
        Dim results As String()
        Dim value As TmtPlantsVLSDO
        If IO.File.Exists(TmtPlantsFile) Then
            ' Using closes the reader even when a bad line throws partway through the file. The
            ' handle is released, so a later Synchronize can delete and recreate the file.
            Using r As IO.StreamReader = IO.File.OpenText(TmtPlantsFile)
                While (r.Peek() >= 0)
                    results = r.ReadLine().Split(New Char() {";"c})
                    value = New TmtPlantsVLSDO
                    value.PltId = CLng(results(0))
                    value.PltName = results(1)
                    ' A line with fewer than three fields makes results(2) throw, and a
                    ' non-numeric city id makes CLng throw.
                    value.PltCityId = CLng(results(2))

                    ' PltCityId is a Long, so the key is stored as a boxed Long. ContainsKey and
                    ' the lookup below both use that same Long value, so they always agree on
                    ' whether the key exists.
                    If Not rtn.ContainsKey(value.PltCityId) Then
                        rtn.Add(value.PltCityId, New List(Of TmtPlantsVLSDO))
                    End If
                    ' The list is fetched from the table by reference. Adding to it changes the
                    ' stored entry in place, so it never has to be put back into the table.
                    DirectCast(rtn(value.PltCityId), List(Of TmtPlantsVLSDO)).Add(value)
                End While
            End Using
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' Same shape as TmtPlantsGetListLocal but keyed by the Long plant id. The same Long-key rule
    ''' applies, and a plant with no depots returns Nothing.
    ''' </summary>
    Public Function TmtDepotsGetListLocal() As Hashtable
        ' Built in the same single pass as TmtPlantsGetListLocal. A list is created the first time
        ' a plant id is seen, and later depots with that plant id are appended to it.
        Dim rtn As New Hashtable
        Dim strFileDir As String = _Definitions.CurrentDirectory
        Dim TmtDepotsFile As String = strFileDir & My.Resources.TmtDepotsFile
        Dim results As String()
        Dim value As TmtDepotsVLSDO
        If IO.File.Exists(TmtDepotsFile) Then
            Using r As IO.StreamReader = IO.File.OpenText(TmtDepotsFile)
                While (r.Peek() >= 0)
                    ' A line such as 20;Dock;10 puts depot 20 in the list under the plant key 10L.
                    ' A later line with plant id 10 is appended behind it.
                    results = r.ReadLine().Split(New Char() {";"c})
                    value = New TmtDepotsVLSDO
                    value.DptId = CLng(results(0))
                    value.DptName = results(1)
                    ' A line with fewer than three fields, or a plant id that is not numeric,
                    ' throws here. That ends the read, the exception reaches the caller, and Using
                    ' still closes the file.
                    value.DptPlantId = CLng(results(2))

                    If Not rtn.ContainsKey(value.DptPlantId) Then
                        rtn.Add(value.DptPlantId, New List(Of TmtDepotsVLSDO))
                    End If
                    DirectCast(rtn(value.DptPlantId), List(Of TmtDepotsVLSDO)).Add(value)
                End While
            End Using
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' Keyed by the Long depot id; each value lists that depot's owner rows in file order. The same
    ''' Long-key rule applies, and a depot with no owners returns Nothing.
    ''' </summary>
    Public Function TmtOwnerDepotsGetListLocal() As Hashtable
        ' Owners are grouped by depot. An owner linked to two depots becomes two separate objects,
        ' one in each depot's list.
        Dim rtn As New Hashtable
        Dim strFileDir As String = _Definitions.CurrentDirectory
        Dim TmtOwnerDepotsFile As String = strFileDir & My.Resources.TmtOwnerDepotsFile
        Dim results As String()
        Dim value As TmtOwnerDepotsVLSDO
        If IO.File.Exists(TmtOwnerDepotsFile) Then
            Using r As IO.StreamReader = IO.File.OpenText(TmtOwnerDepotsFile)
                While (r.Peek() >= 0)
                    results = r.ReadLine().Split(New Char() {";"c})
                    value = New TmtOwnerDepotsVLSDO
                    value.OwnId = CLng(results(0))
                    value.OwnName = results(1)
                    value.OdpDepotId = CLng(results(2))

                    If Not rtn.ContainsKey(value.OdpDepotId) Then
                        rtn.Add(value.OdpDepotId, New List(Of TmtOwnerDepotsVLSDO))
                    End If
                    DirectCast(rtn(value.OdpDepotId), List(Of TmtOwnerDepotsVLSDO)).Add(value)
                End While
            End Using
        End If
        Return rtn
    End Function
    ''' <summary>
    ''' Signs in through the Dao, then sets the device's system date and time to the Date it
    ''' returns, using the en-US short date pattern and the current culture's short time format.
    ''' If the Dao throws, the clock is left unchanged. Returns True on success; every failure is
    ''' rethrown, so False is never returned.
    ''' </summary>
    Public Function Login(ByVal UName As String, ByVal UPassword As String, ByVal DepotId As Long, ByVal OwnerId As Long, ByVal Uid As String, ByVal AppVersion As String) As Boolean
        Try
            If TscUsersDao Is Nothing Then
                TscUsersDao = New TscUsersDao
            End If
            ' The Date returned by the Dao is applied to the device clock. If the call throws,
            ' control goes straight to the Catch and neither DateString nor TimeString is
            ' assigned.
            Dim OldDate As Date = TscUsersDao.Login(UName, UPassword, DepotId, OwnerId, Uid, AppVersion)
            DateString = OldDate.ToString("d", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            ' The date is set before the time. If the TimeString assignment throws, the device
            ' date has already changed, and the exception is still rethrown.
            TimeString = OldDate.ToShortTimeString
            Return True
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.Authenticate'" & vbLf + ex.Message)
            ' Throw ex rethrows the same exception object but restarts its stack trace at this
            ' line. This holds for every wrapper in the class, so callers see a trace that begins
            ' here rather than inside the Dao.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Signs in through the Dao's LoginService and, like Login, resets the device clock, but takes
    ''' the value from the second comma-separated field of the reply.
    ''' </summary>
    Public Function LoginService(ByVal UName As String, ByVal UPassword As String, ByVal DepotId As Long, ByVal OwnerId As Long, ByVal Uid As String, ByVal AppVersion As String) As String
        ' strReturn is assigned only by the Dao call. If that call throws, the Catch rethrows
        ' before the variable is ever read.
        Dim strReturn As String
        Try
            If TscUsersDao Is Nothing Then
                TscUsersDao = New TscUsersDao
            End If
            ' For a reply with three fields a,b,c, only b is parsed here. The fields a and c reach
            ' the caller unread, inside the returned string.
            strReturn = TscUsersDao.LoginService(UName, UPassword, DepotId, OwnerId, Uid, AppVersion)

            ' The reply is split on commas, and field 1 must parse as a date in the device's
            ' current culture. A reply with no comma makes index 1 throw, and that exception is
            ' logged and rethrown like any other. The parsed value is used as the device's local
            ' time.
            Dim OldDate As Date = Convert.ToDateTime(strReturn.Split(New [Char]() {","c})(1))
            ' The date part is formatted with the en-US short pattern, which gives month/day/year,
            ' the order the VB DateString setter accepts. Assigning DateString changes the
            ' device's system date.
            DateString = Convert.ToDateTime(strReturn.Split(New [Char]() {","c})(1)).ToString("d", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            ' TimeString is fed from the reply value as is, so a reply time of 15:00 sets the
            ' clock to 15:00.
            TimeString = OldDate.ToShortTimeString

            ' The whole reply string is returned so the caller can read its other comma-separated
            ' fields.
            Return strReturn
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.Authenticate'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Ends the session through the Dao with the user, depot, owner, device id and version. Unlike
    ''' the two sign-in calls, it takes no password and does not touch the device clock.
    ''' </summary>
    Public Sub Logout(ByVal UName As String, ByVal DepotId As Long, ByVal OwnerId As Long, ByVal Uid As String, ByVal AppVersion As String)
        Try
            If TscUsersDao Is Nothing Then
                TscUsersDao = New TscUsersDao
            End If
            TscUsersDao.Logout(UName, DepotId, OwnerId, Uid, AppVersion)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.Authenticate'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns True on success; every failure is rethrown, so False is never returned.
    ''' </summary>
    Public Function ChangePassword(ByVal UserId As String, ByVal UserName As String, ByVal CurrentPassword As String, ByVal NewPassword As String) As Boolean
        Try
            If TscUsersDao Is Nothing Then
                TscUsersDao = New TscUsersDao
            End If
            ' Any value returned by the Dao is not read. Reaching Return True only means the Dao
            ' call did not throw.
            TscUsersDao.ChangePassword(UserId, UserName, CurrentPassword, NewPassword)
            Return True
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.Authenticate'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' No filter arguments are passed, so this list is not narrowed by owner, depot or user at this
    ''' level.
    ''' </summary>
    Public Function findTmtTaskTypesVO1() As TmtTaskTypesVOSDO()
        Try
            If TmtTasksDao Is Nothing Then
                TmtTasksDao = New TmtTasksDao
            End If
            Return TmtTasksDao.findTmtTaskTypesVO1()
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findTmtTaskTypesVOCriteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Paging pair with getVmTaskVo1RowCount. Both need the same OwnerId, DepotId, UName and
    ''' TaskTypeId so the count matches the pages read from FetchStart in blocks of FetchSize.
    ''' </summary>
    Public Function VmtTasksVo1GetList(ByVal FetchStart As Integer, ByVal FetchSize As Integer, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UName As String, ByVal TaskTypeId As String) As VmtTasksVo1SDO()
        ' The six arguments go to findVmtTaskVo1Criteria in the order received. How FetchStart and
        ' FetchSize select a page is decided entirely by the Dao.
        Try
            If TmtTasksDao Is Nothing Then
                TmtTasksDao = New TmtTasksDao
            End If
            Return TmtTasksDao.findVmtTaskVo1Criteria(FetchStart, FetchSize, OwnerId, DepotId, UName, TaskTypeId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TmtCitiesGetList'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Takes the filters of VmtTasksVo1GetList without FetchStart and FetchSize. The count
    ''' therefore covers every matching task, not one page.
    ''' </summary>
    Public Function getVmTaskVo1RowCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UName As String, ByVal TaskTypeId As String) As Long
        Try
            If TmtTasksDao Is Nothing Then
                TmtTasksDao = New TmtTasksDao
            End If
            Return TmtTasksDao.getVmTaskVo1RowCount(OwnerId, DepotId, UName, TaskTypeId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.getVmTaskVo1RowCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Resume, pause and complete each pass only the task id and the user name. The Dao receives no
    ''' owner or depot for these calls.
    ''' </summary>
    Public Sub TmtTasksResume(ByVal TaskId As Long, ByVal UName As String)
        Try
            If TmtTasksDao Is Nothing Then
                TmtTasksDao = New TmtTasksDao
            End If
            TmtTasksDao.TmtTasksResume(TaskId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.TmtTasksResume'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same two arguments as TmtTasksResume, but it calls TmtTasksPause on the shared task Dao.
    ''' </summary>
    Public Sub TmtTasksPause(ByVal TaskId As Long, ByVal UName As String)
        Try
            If TmtTasksDao Is Nothing Then
                TmtTasksDao = New TmtTasksDao
            End If
            TmtTasksDao.TmtTasksPause(TaskId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.TmtTasksResume'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Completes the task with the same task id and user name pair used by pause and resume.
    ''' </summary>
    Public Sub TmtTasksComplete(ByVal TaskId As Long, ByVal UName As String)
        Try
            If TmtTasksDao Is Nothing Then
                TmtTasksDao = New TmtTasksDao
            End If
            TmtTasksDao.TmtTasksComplete(TaskId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.TmtTasksResume'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one owner's items by code and returns the VmtItemsVo1SDO view. VmtItemsVo4GetList
    ''' and VmtItemsVo5GetListByCode take the same owner and code pair but return other views.
    ''' </summary>
    Public Function VmtItemsVo1GetList(ByVal OwnerId As Long, ByVal Code As String) As VmtItemsVo1SDO()
        Try
            If TmtItemsDao Is Nothing Then
                TmtItemsDao = New TmtItemsDao
            End If
            Return TmtItemsDao.findVmtItemsVo1CriteriaByCode(OwnerId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VmtItemsVo1GetList'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function VmtItemsVo4GetList(ByVal OwnerId As Long, ByVal Code As String) As VmtItemsVo4SDO()
        Try
            If TmtItemsDao Is Nothing Then
                TmtItemsDao = New TmtItemsDao
            End If
            Return TmtItemsDao.findVmtItemsVo4ByCodeCriteria(OwnerId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VmtItemsVo4GetList'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Passes owner, item, unit of measure and code together. findTmtItemUomsCriteria2 below
    ''' narrows by owner and item only.
    ''' </summary>
    Public Function findTmtItemUomsCriteria(ByVal OwnerId As Long, ByVal pItemId As Long, ByVal pUomId As Long, ByVal Code As String) As TmtItemUomsSDO()
        Try
            If TmtItemsDao Is Nothing Then
                TmtItemsDao = New TmtItemsDao
            End If
            Return TmtItemsDao.findTmtItemUomsCriteria(OwnerId, pItemId, pUomId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findTmtItemUomsCriteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Function findTmtItemUomsCriteria2(ByVal OwnerId As Long, ByVal pItemId As Long) As TmtItemUomsSDO()
        Try
            If TmtItemsDao Is Nothing Then
                TmtItemsDao = New TmtItemsDao
            End If
            Return TmtItemsDao.findTmtItemUomsCriteria2(OwnerId, pItemId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findTmtItemUomsCriteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes only the owner, so the Dao receives no code filter and is asked for that owner's item
    ''' view as a whole.
    ''' </summary>
    Public Function VmtItemsVo5GetListByOwner(ByVal OwnerId As Long) As VmtItemsVo5SDO()
        Try
            If TmtItemsDao Is Nothing Then
                TmtItemsDao = New TmtItemsDao
            End If
            Return TmtItemsDao.findVmtItemsVo5CriteriaByOwner(OwnerId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VmtItemsVo5GetListByOwner'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Function VmtItemsVo5GetListByCode(ByVal OwnerId As Long, ByVal Code As String) As VmtItemsVo5SDO()
        Try
            If TmtItemsDao Is Nothing Then
                TmtItemsDao = New TmtItemsDao
            End If
            Return TmtItemsDao.findVmtItemsVo5CriteriaByCode(OwnerId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VmtItemsVo5GetListByCode'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' A rack position is given by lane text plus numeric column, height and depth, within one
    ''' owner and depot. The result is a single SDO, not an array.
    ''' </summary>
    Public Function TlyRackPositionsGetByCode(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Lane As String, ByVal Column As Long _
                                              , ByVal Height As Long, ByVal Depth As Long) As TlyRackPositionsVOSDO
        Try
            If TlyRackPositionsDao Is Nothing Then
                TlyRackPositionsDao = New TlyRackPositionsDao
            End If
            Return TlyRackPositionsDao.findTlyRackPositionsVOCriteria(OwnerId, DepotId, Lane, Column, Height, Depth)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TlyRackPositionsGetByCode'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Reads case types through findTmtCasesVOCriteria for one owner and depot, returning an array.
    ''' </summary>
    Public Function TmtCaseTypesGetList(ByVal OwnerId As Long, ByVal DepotId As Long) As TmtCasesVOSDO()
        Try
            If TmtCasesDao Is Nothing Then
                TmtCasesDao = New TmtCasesDao
            End If
            Return TmtCasesDao.findTmtCasesVOCriteria(OwnerId, DepotId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TmtCaseTypesGetList'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the Long from the Dao unchanged. This method does not interpret it.
    ''' </summary>
    Public Function reassignPutawayTask(ByVal LpnId As Long _
                                              , ByVal OwnerId As Long _
                                              , ByVal DepotId As Long _
                                              , ByVal UName As String) As Long
        Try
            If TinPutawayTasksDao Is Nothing Then
                TinPutawayTasksDao = New TinPutawayTasksDao
            End If
            Return TinPutawayTasksDao.reassignPutawayTask(LpnId, OwnerId, DepotId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.reassignPutawayTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns one task view for the key, unlike VmtTasksVo1GetList, which returns a page. Owner,
    ''' depot and user are passed along with the key.
    ''' </summary>
    Public Function findVmtTasksVo1CriteriaByKey(ByVal TaskId As Long _
                                              , ByVal OwnerId As Long _
                                              , ByVal DepotId As Long _
                                              , ByVal UName As String) As VmtTasksVo1SDO
        Try
            If TmtTasksDao Is Nothing Then
                TmtTasksDao = New TmtTasksDao
            End If
            Return TmtTasksDao.findVmtTasksVo1CriteriaByKey(TaskId, OwnerId, DepotId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.RelocateLpns'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This overload names the source by LPN and LPN item and passes a Decimal quantity. The
    ''' overload of the same name further down passes one Data string instead.
    ''' </summary>
    Public Sub TransferLnps(ByVal OwnerId As Long _
                         , ByVal DepotId As Long _
                         , ByVal SrcLpnId As Long _
                         , ByVal SrcLpnItemId As Long _
                         , ByVal DstLpnId As Long _
                         , ByVal Qyt As Decimal _
                         , ByVal UName As String)
        ' Qyt is a Decimal, so fractional quantities reach the Dao. TinTransactionLpnMove, by
        ' contrast, passes only whole quantities.
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            TinLpnsDao.TransferLnps(OwnerId, DepotId, SrcLpnId, SrcLpnItemId, DstLpnId, Qyt, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.RelocateLpns'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' LpnId is typed String here and passed on unchanged, unlike the Long LPN ids taken by the
    ''' other LPN methods.
    ''' </summary>
    Public Sub RelocateLpn(ByVal LpnId As String _
                            , ByVal OwnerId As Long _
                            , ByVal DepotId As Long _
                            , ByVal LocationType As String _
                            , ByVal LocationId As Long _
                            , ByVal UName As String)
        ' The target location is a type string plus a Long id. The same pair is used by
        ' RelocateLnps, setPutawayTaskLocation, ConfirmPalletTask and the container close calls.
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            TinLpnsDao.RelocateLpn(LpnId, OwnerId, DepotId, LocationType, LocationId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.RelocateLpns'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' LpiIds is a single string passed through as is; any splitting of several ids happens beyond
    ''' this method.
    ''' </summary>
    Public Sub RelocateLnps(ByVal OwnerId As Long _
                         , ByVal DepotId As Long _
                         , ByVal LpiIds As String _
                         , ByVal LocationType As String _
                         , ByVal LocationId As Long _
                         , ByVal UName As String)
        ' Takes the same location pair as RelocateLpn, but names what moves through LpiIds instead
        ' of a single LPN id.
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            TinLpnsDao.RelocateLnps(OwnerId, DepotId, LpiIds, LocationType, LocationId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.RelocateLpns'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Told apart from the other TransferLnps only by its parameter list: a single LpnId and a Data
    ''' string, with no separate source, destination or quantity.
    ''' </summary>
    Public Sub TransferLnps(ByVal OwnerId As Long _
                        , ByVal DepotId As Long _
                        , ByVal LpnId As Long _
                        , ByVal Data As String _
                        , ByVal UName As String)
        ' Both TransferLnps overloads call a Dao method of the same name. The Dao overload is
        ' chosen from the argument types, just as callers pick between these two.
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            TinLpnsDao.TransferLnps(OwnerId, DepotId, LpnId, Data, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.RelocateLpns'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Carries the TransferLnps parameters plus a target location in one Dao call.
    ''' </summary>
    Public Sub TransferAndLocateLnp(ByVal OwnerId As Long _
                         , ByVal DepotId As Long _
                         , ByVal SrcLpnId As Long _
                         , ByVal SrcLpnItemId As Long _
                         , ByVal DstLpnId As Long _
                         , ByVal Qyt As Decimal _
                         , ByVal LocationType As String _
                         , ByVal LocationId As Long _
                         , ByVal UName As String)
        ' The transfer and the target location reach the Dao in one call, rather than as a
        ' TransferLnps call followed by a separate RelocateLpn call.
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            TinLpnsDao.TransferAndLocateLnp(OwnerId, DepotId, SrcLpnId, SrcLpnItemId, DstLpnId, Qyt, LocationType, LocationId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.RelocateLpns'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Passes only the LPN id and the user name. No owner or depot reaches the Dao.
    ''' </summary>
    Public Sub LpnOpenInterface(ByVal LpnId As Long _
                            , ByVal UName As String)
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            TinLpnsDao.LpnOpenInterface(LpnId, UName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.LpnOpenInterface'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns an array of matches for the code. VinLpnsVo3GetByCode and VinLpnsVo7GetByCode return
    ''' a single view object for the same owner, depot and code.
    ''' </summary>
    Public Function VinLpnsVo2GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As VinLpnsVo2SDO()
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            Return TinLpnsDao.findVinLpnsVo2Criteria(OwnerId, DepotId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinLpnsVo2GetList'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function VinLpnsVo3GetByCode(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As VinLpnsVo3SDO
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            Return TinLpnsDao.findVinLpnsVo3CriteriaByCode(OwnerId, DepotId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinLpnsVo3GetByCode'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Function VinLpnsVo7GetByCode(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As VinLpnsVo7SDO
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            Return TinLpnsDao.findVinLpnsVo7Criteria(OwnerId, DepotId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinLpnsVo7GetByCode'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Paging pair with VinLpnsVo6RowCount; pass the same owner, depot, LPN code and location
    ''' filters to both.
    ''' </summary>
    Public Function VinLpnsVo6GetByLocation(ByVal FetchStart As Integer, ByVal FetchSize As Integer, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal LocationId As Long, ByVal LocationType As String) As VinLpnsVo6SDO()
        ' The seven arguments reach the Dao in the order received, with the paging values first,
        ' as in VmtTasksVo1GetList.
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            Return TinLpnsDao.VinLpnsVo6GetByLocation(FetchStart, FetchSize, OwnerId, DepotId, LpnCode, LocationId, LocationType)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinLpnsVo6GetRowCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same owner, depot, LPN code and location filters as VinLpnsVo6GetByLocation, without the two
    ''' paging values.
    ''' </summary>
    Public Function VinLpnsVo6RowCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal LocationId As Long, ByVal LocationType As String) As Long
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            Return TinLpnsDao.getVinLpnsVo6RowCount(OwnerId, DepotId, LpnCode, LocationId, LocationType)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinLpnsVo6RowCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Looks up a putaway task by its key alone, with no owner or depot.
    ''' </summary>
    Public Function TinPutawayTasksVOGetByKey(ByVal Key As Long) As TinPutawayTasksVOSDO
        Try
            If TinPutawayTasksDao Is Nothing Then
                TinPutawayTasksDao = New TinPutawayTasksDao
            End If
            Return TinPutawayTasksDao.findTinPutawayTasksVOCriteriaByKey(Key)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TinPutawayTasksVOGetByKey'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Confirms with both the putaway task id and the LPN id, together with owner, depot and user.
    ''' </summary>
    Public Sub ConfirmPutawayTask(ByVal PutawayTaskId As Long, ByVal LpnId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Uname As String)
        Try
            If TinPutawayTasksDao Is Nothing Then
                TinPutawayTasksDao = New TinPutawayTasksDao
            End If
            TinPutawayTasksDao.ConfirmPutawayTask(PutawayTaskId, LpnId, OwnerId, DepotId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.OpenContainer'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets the putaway task's location from a type and an id. releasePutawayTaskLocation takes the
    ''' same task, owner, depot and user, but no location.
    ''' </summary>
    Public Sub setPutawayTaskLocation(ByVal PutawayTaskId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal Uname As String)
        Try
            If TinPutawayTasksDao Is Nothing Then
                TinPutawayTasksDao = New TinPutawayTasksDao
            End If
            TinPutawayTasksDao.setPutawayTaskLocation(PutawayTaskId, OwnerId, DepotId, LocationType, LocationId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.setPutawayTaskLocation'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    Public Sub releasePutawayTaskLocation(ByVal PutawayTaskId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Uname As String)
        Try
            If TinPutawayTasksDao Is Nothing Then
                TinPutawayTasksDao = New TinPutawayTasksDao
            End If
            TinPutawayTasksDao.releasePutawayTaskLocation(PutawayTaskId, OwnerId, DepotId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.releasePutawayTaskLocation'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Quantity is a Long here, so only whole quantities can be passed, unlike the Decimal
    ''' quantities in the transfer and picking methods. The Dao's string result is returned
    ''' unchanged.
    ''' </summary>
    Public Function TinTransactionLpnMove(ByVal SrcId As Long, ByVal SrcType As String, ByVal DstId As Long, ByVal DstType As String, ByVal Quantity As Long, ByVal User As String, ByVal OwnerId As Long, ByVal DepotId As Long) As String
        ' Source and destination are each an id plus a type string, and they go to the Dao's
        ' Transaction method in that order. The reply string is returned without any check.
        Try
            If TinTransactionLpnsDao Is Nothing Then
                TinTransactionLpnsDao = New TinTransactionLpnsDao
            End If
            Return TinTransactionLpnsDao.Transaction(SrcId, SrcType, DstId, DstType, Quantity, User, OwnerId, DepotId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TlyTrafficAreasGetByKey'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns a single VinLpnsVo6SDO, not an array, from findVinLpnsVo6ByCodeCriteria with owner,
    ''' depot and code.
    ''' </summary>
    Public Function VinLpnsVo6GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As VinLpnsVo6SDO
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            Return TinLpnsDao.findVinLpnsVo6ByCodeCriteria(OwnerId, DepotId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinLpnsVo6GetList'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Paging pair with VinLpnItemsVo4RowCount. Sku is optional here and defaults to Nothing, but
    ''' the count method requires it, so an unfiltered count needs Nothing passed explicitly.
    ''' </summary>
    Public Function VinLpnItemsVo4GetList(ByVal FetchStart As Integer, ByVal FetchSize As Integer, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, Optional ByVal Sku As String = Nothing) As VinLpnItemsVo4SDO()
        ' Sku is passed to the Dao even when it is Nothing. What Nothing means as a filter is
        ' decided by the Dao.
        Try
            If TinLpnItemsDao Is Nothing Then
                TinLpnItemsDao = New TinLpnItemsDao
            End If
            Return TinLpnItemsDao.findVinLpnItemsVo4ByCodeCriteria(FetchStart, FetchSize, OwnerId, DepotId, LpnCode, Sku)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findVinLpnItemsVo4ByCodeCriteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Function VinLpnItemsVo4RowCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal Sku As String) As Long
        Try
            If TinLpnItemsDao Is Nothing Then
                TinLpnItemsDao = New TinLpnItemsDao
            End If
            Return TinLpnItemsDao.getVinLpnItemsVo4RowCount(OwnerId, DepotId, LpnCode, Sku)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinLpnsVo6GetRowCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks up one LPN item by its LpiId inside one owner and depot.
    ''' </summary>
    Public Function VinLpnItemsVo3GetById(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpiId As Long) As VinLpnitemsVo3SDO
        Try
            If TinLpnItemsDao Is Nothing Then
                TinLpnItemsDao = New TinLpnItemsDao
            End If
            Return TinLpnItemsDao.findVinLpnItemsVo3ById(OwnerId, DepotId, LpiId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinLpnItemsVo3GetById'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The current, previous and next line calls each take the task id and user name. Each returns
    ''' the Dao's string reply unchanged.
    ''' </summary>
    Public Function currentInventoryTaskLine(ByVal InventoryTaskId As Long, ByVal Uname As String) As String
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.currentTaskLine(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.currentInventoryTaskLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function previousInventoryTaskLine(ByVal InventoryTaskId As Long, ByVal Uname As String) As String
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.previousTaskLine(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.previousInventoryTaskLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function nextInventoryTaskLine(ByVal InventoryTaskId As Long, ByVal Uname As String) As String
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.nextTaskLine(InventoryTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.nextTaskLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Names the target line explicitly with LineId, where the previous and next calls pass no
    ''' line. The Dao's reply is returned as is.
    ''' </summary>
    Public Function SetCurrentTaskLine(ByVal InventoryTaskId As Long, ByVal LineId As Long, ByVal Uname As String) As String
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.SetCurrentTaskLine(InventoryTaskId, LineId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.nextTaskLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' CreatedDate, ExpDate and Fields are strings passed through without any parsing here.
    ''' </summary>
    Public Sub CreateInventoryCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal LpnId As Long, ByVal ItemId As Long, ByVal Qty As Decimal, ByVal Lot As String, ByVal CreatedDate As String, ByVal ExpDate As String, ByVal Wheigh As Decimal, ByVal Serial As String, ByVal QualityStateId As Long, ByVal Fields As String, ByVal Uname As String, ByVal LpiId As Long)
        ' All seventeen arguments go to the Dao in the order received, so callers must match this
        ' long list by position. LpiId comes last, after Uname.
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            TinInventoryTaskDao.CreateInventoryCount(OwnerId, DepotId, TaskId, LocationType, LocationId, LpnId, ItemId, Qty, Lot, CreatedDate, ExpDate, Wheigh, Serial, QualityStateId, Fields, Uname, LpiId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CreateInventoryCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one inventory count by its id. DeleteBooking further down makes exactly this Dao
    ''' call.
    ''' </summary>
    Public Sub DeleteInventoryCount(ByVal InvtId As Long, ByVal Uname As String)
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            TinInventoryTaskDao.DeleteInventoryCount(InvtId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CreateInventoryCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns one view object for the task id, with no owner or depot passed.
    ''' </summary>
    Public Function VinInventoryTaskRcByTask(ByVal TaskId As Long) As VinInventoryTaskRcVo1SDO
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.findVinInventoryTaskRcVo1ByTask(TaskId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinInventoryTaskRcByTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Qty is a Decimal here. CompleteInventoryTaskRc and completeCycleCountingTask take the same
    ''' three arguments but call different Dao methods.
    ''' </summary>
    Public Sub CompleteInventoryTaskRc(ByVal InventoryTaskRcId As Long, ByVal Qty As Decimal, ByVal Uname As String)
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            TinInventoryTaskDao.CompleteInventoryTaskRc(InventoryTaskRcId, Qty, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CompleteInventoryTaskRc'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' LocationId is a nullable Decimal, and Nothing is passed on to the Dao as is.
    ''' </summary>
    Public Function VinInventoryTaskCountsByText(ByVal InventoryTaskId As Long, ByVal LocationId As Decimal?, ByVal Criteria As String) As VinInventoryCountsVo2SDO()
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.findVinInventoryTaskCountsByText(InventoryTaskId, LocationId, Criteria)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinInventoryTaskRcByTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' OnlyEmpty is a String, not a Boolean, and goes to the Dao unchanged. The values it accepts
    ''' are whatever the Dao recognises.
    ''' </summary>
    Public Function VinInventoryTaskLines(ByVal InventoryTaskId As Long, ByVal OnlyEmpty As String) As VinInventoryTasklinesVo3SDO()
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.findVinInventoryTaskLines(InventoryTaskId, OnlyEmpty)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinInventoryTaskLines'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function TibInboundOrdersGetByKey(ByVal InboundOrderId As Long) As TibInboundOrdersVOSDO
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findTibInboundOrdersVOCriteriaByKey(InboundOrderId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TibInboundOrdersGetByKey'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the lines of one inbound order by order id. VibInboundOrderLinesCriteria below
    ''' filters by packing slip and code instead.
    ''' </summary>
    Public Function TibInboundOrderLinesGetList(ByVal InboundOrderId As Long) As TibInboundOrderlinesVOSDO()
        Try
            If TibInboundOrderLinesDao Is Nothing Then
                TibInboundOrderLinesDao = New TibInboundOrderLinesDao
            End If
            Return TibInboundOrderLinesDao.findTibInboundOrderlinesVOCriteriaByOrder(InboundOrderId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TibInboundOrderLinesGetList'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Function VibInboundOrderLinesCriteria(ByVal PackingSlipId As Long, ByVal Code As String) As VibInboundOrderLinesSDO()
        Try
            If TibInboundOrderLinesDao Is Nothing Then
                TibInboundOrderLinesDao = New TibInboundOrderLinesDao
            End If
            Return TibInboundOrderLinesDao.findVibInboundOrderLinesCriteria(PackingSlipId, Code)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VibInboundOrderLinesCriteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' CreatedDate and ExpDate are Date values here, while CreateInventoryCount takes them as
    ''' strings, so callers of the two supply them differently.
    ''' </summary>
    Public Sub createInboundLine(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PackingSlipId As Long, ByVal InboundOrderId As Long, ByVal ItemId As Long, ByVal LpnCode As String, ByVal Qty As Decimal, ByVal Lot As String, ByVal CreatedDate As Date, ByVal ExpDate As Date, ByVal Wheigh As Decimal, ByVal Serial As String, ByVal Fields As String, ByVal Uname As String, ByVal QualityStateId As Long, ByVal TskRefId As Decimal)
        ' Sixteen arguments go through in order. Uname sits before QualityStateId and TskRefId
        ' here, and TskRefId is a Decimal while the other ids are Long.
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            TibInboundOrdersDao.createInboundLine(OwnerId, DepotId, PackingSlipId, InboundOrderId, ItemId, LpnCode, Qty, Lot, CreatedDate, ExpDate, Wheigh, Serial, Fields, Uname, QualityStateId, TskRefId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.createInboundLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opening identifies the container by LPN id. CloseInboundTaskContainer instead names the LPN
    ''' by code and adds owner, depot and a target location.
    ''' </summary>
    Public Sub OpenInboundTaskContainer(ByVal TaskId As Long, ByVal LpnId As Long, ByVal Uname As String)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            TibInboundOrdersDao.OpenInboundTaskContainer(TaskId, LpnId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.OpenContainer'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    Public Sub CloseInboundTaskContainer(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long, ByVal LpnCode As String, ByVal LocationType As String, ByVal LocationId As Long, ByVal Uname As String)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            TibInboundOrdersDao.CloseInboundTaskContainer(OwnerId, DepotId, TaskId, LpnCode, LocationType, LocationId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.closeContainer'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the values of one item list, read by list id.
    ''' </summary>
    Public Function TmtItemlistValuesGetByList(ByVal ListId As Long) As TmtItemlistValuesVOSDO()
        Try
            If TmtItemListValuesDao Is Nothing Then
                TmtItemListValuesDao = New TmtItemListValuesDao
            End If
            Return TmtItemListValuesDao.findTmtItemlistValuesVOCriteriaByList(ListId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TmtItemlistValuesGetByList'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns one outbound task view for the task id within one owner and depot.
    ''' </summary>
    Public Function findVobOutboundTasksVo1CriteriaByTask(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long) As VobOutboundTasksVo1SDO
        Try
            If TobOutboundTasksDao Is Nothing Then
                TobOutboundTasksDao = New TobOutboundTasksDao
            End If
            Return TobOutboundTasksDao.findVobOutboundTasksVo1CriteriaByTask(OwnerId, DepotId, TaskId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findVobOutboundTasksVo1CriteriaByTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks up a picking task by its key alone and returns a VobPickingTaskVo3SDO.
    ''' </summary>
    Public Function TobPickingTasksVOCriteriaByKey(ByVal PickingTaskId As Long) As VobPickingTaskVo3SDO
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            Return TobPickingTasksDao.findTobPickingTasksVOCriteriaByKey(PickingTaskId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TobPickingTasksVOCriteriaByKey'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' closePickingTaskContainer takes the same EnableCartonization and ProcessId pair, so the
    ''' values given when opening a container carry over to closing it.
    ''' </summary>
    Public Sub openPickingTaskContainer(ByVal PickingTaskId As Long, ByVal EnableCartonization As String, ByVal ProcessId As Long, ByVal LpnContainerId As Long, ByVal Uname As String)
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            TobPickingTasksDao.openPickingTaskContainer(PickingTaskId, EnableCartonization, ProcessId, LpnContainerId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.openPickingTaskContainer'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Both previousPickingOrderLine and nextPickingOrderLine return the Dao's Long unchanged.
    ''' setPickingOrderLine is the matching call that names a line explicitly and returns nothing.
    ''' </summary>
    Public Function previousPickingOrderLine(ByVal PickingTaskId As Long, ByVal Uname As String) As Long
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            Return TobPickingTasksDao.previousPickingOrderLine(PickingTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.previousPickingOrderLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function nextPickingOrderLine(ByVal PickingTaskId As Long, ByVal Uname As String) As Long
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            Return TobPickingTasksDao.nextPickingOrderLine(PickingTaskId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.nextPickingOrderLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Sub setPickingOrderLine(ByVal PickingTaskId As Long, ByVal PickingTaskLineId As Long, ByVal Uname As String)
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            TobPickingTasksDao.setPickingOrderLine(PickingTaskId, PickingTaskLineId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.setPickingOrderLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Closing adds the LPN id, case type, weight and target location to the EnableCartonization
    ''' and ProcessId pair it shares with openPickingTaskContainer.
    ''' </summary>
    Public Sub closePickingTaskContainer(ByVal PickingTaskId As Long, ByVal EnableCartonization As String, ByVal ProcessId As Long, ByVal LpnId As Long, ByVal CaseTypeId As Long, ByVal Weight As Decimal, ByVal LocationType As String, ByVal LocationId As Long, ByVal Uname As String)
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            TobPickingTasksDao.closePickingTaskContainer(PickingTaskId, EnableCartonization, ProcessId, LpnId, CaseTypeId, Weight, LocationType, LocationId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.closePickingTaskContainer'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads the task's current line using only the task id. VobPickingTasklinesVo2ByLine reads a
    ''' chosen line instead.
    ''' </summary>
    Public Function VobPickingTasklinesVo2CurrentLine(ByVal PickingTaskId As Long) As VobPickingTasklinesVo2SDO
        Try
            If TobPickingTasklinesDao Is Nothing Then
                TobPickingTasklinesDao = New TobPickingTasklinesDao
            End If
            Return TobPickingTasklinesDao.findVobPickingTasklinesVo2CurrentLineCriteria(PickingTaskId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VobPickingTasklinesVo2CurrentLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function VobPickingTasklinesVo2ByLine(ByVal PickingTaskId As Long, ByVal CurrentId As Long) As VobPickingTasklinesVo2SDO
        Try
            If TobPickingTasklinesDao Is Nothing Then
                TobPickingTasklinesDao = New TobPickingTasklinesDao
            End If
            Return TobPickingTasklinesDao.findVobPickingTasklinesVo2CriteriaByLine(PickingTaskId, CurrentId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VobPickingTasklinesVo2ByLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' FetchStart and FetchSize come after the task id here, not first as in the other paged
    ''' methods, so check the argument order when calling.
    ''' </summary>
    Public Function VobPickingTasklinesVo1ByTask(ByVal PickingTaskId As Long, ByVal FetchStart As Integer, ByVal FetchSize As Integer) As VobPickingTasklinesVo1SDO()
        Try
            If TobPickingTasklinesDao Is Nothing Then
                TobPickingTasklinesDao = New TobPickingTasklinesDao
            End If
            Return TobPickingTasklinesDao.findVobPickingTasklinesVo1CriteriaByTask(PickingTaskId, FetchStart, FetchSize)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VobPickingTasklinesVo2CurrentLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same argument order as VobPickingTasklinesVo1ByTask, with the Code filter placed before the
    ''' paging values.
    ''' </summary>
    Public Function VobPickingTasklinesVo1ByTaskCode(ByVal PickingTaskId As Long, ByVal Code As String, ByVal FetchStart As Integer, ByVal FetchSize As Integer) As VobPickingTasklinesVo1SDO()
        Try
            If TobPickingTasklinesDao Is Nothing Then
                TobPickingTasklinesDao = New TobPickingTasklinesDao
            End If
            Return TobPickingTasklinesDao.findVobPickingTasklinesVo1CriteriaByTaskCode(PickingTaskId, Code, FetchStart, FetchSize)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VobPickingTasklinesVo2CurrentLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Qty is a Decimal, so fractional quantities reach the Dao. The picked amount is tied to one
    ''' task line and one destination LPN.
    ''' </summary>
    Public Sub createPickingOrderLine(ByVal PickingTaskId As Long, ByVal PickingTaskLineId As Long, ByVal LpnDstId As Long, ByVal Qty As Decimal, ByVal Uname As String)
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            TobPickingTasksDao.createPickingOrderLine(PickingTaskId, PickingTaskLineId, LpnDstId, Qty, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.openPickingTaskContainer'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same as createPickingOrderLine, plus a Serials string that is passed through unchanged.
    ''' </summary>
    Public Sub createPickingOrderLineWS(ByVal PickingTaskId As Long, ByVal PickingTaskLineId As Long, ByVal LpnDstId As Long, ByVal Qty As Decimal, ByVal Serials As String, ByVal Uname As String)
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            TobPickingTasksDao.createPickingOrderLineWS(PickingTaskId, PickingTaskLineId, LpnDstId, Qty, Serials, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.openPickingTaskContainer'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    Public Function VinOutboundPackingslipVo1CriteriaByKey(ByVal PslId As Long) As VinOutboundPackingslipVo1SDO
        Try
            If TinPackingSlipDao Is Nothing Then
                TinPackingSlipDao = New TinPackingSlipDao
            End If
            Return TinPackingSlipDao.findVinOutboundPackingslipVo1CriteriaByKey(PslId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findVinOutboundPackingslipVo1CriteriaByKey'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the Dao's Boolean as is. The check is made by LPN code within one outbound order.
    ''' </summary>
    Public Function VinOutboundOrdersContainsLpn(ByVal OutboundOrderId As Long, ByVal LpnCode As String) As Boolean
        Try
            If TinLpnsDao Is Nothing Then
                TinLpnsDao = New TinLpnsDao
            End If
            Return TinLpnsDao.VinOutboundOrdersContainsLpn(OutboundOrderId, LpnCode)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.VinOutboundOrdersContainsLpn'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Calls the web service directly instead of going through a Dao. DepotId is Decimal here,
    ''' unlike the Long DepotId used by the other methods.
    ''' </summary>
    Public Sub CreateOutboundLine(ByVal OutboundTaskId As Long, ByVal LpnId As Long, ByVal OwnerId As Long, ByVal DepotId As Decimal, ByVal Uname As String)
        ' Long values used as DepotId elsewhere widen to Decimal without a cast, so callers can
        ' pass them straight in.
        Try
            DalvodexAMService.createOuboundOrderLine(OutboundTaskId, LpnId, OwnerId, DepotId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.createOutboundLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same call as CreateOutboundLine, except it passes strData where CreateOutboundLine passes a
    ''' single LpnId.
    ''' </summary>
    Public Sub CreateOutboundLine2(ByVal OutboundTaskId As Long, ByVal strData As String, ByVal OwnerId As Long, ByVal DepotId As Decimal, ByVal Uname As String)
        Try
            DalvodexAMService.createOuboundOrderLine2(OutboundTaskId, strData, OwnerId, DepotId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.createOutboundLine'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Reads the pallet task through findTobPalletTasksVOCriteriaByTask, using the task id passed
    ''' in.
    ''' </summary>
    Public Function TobPalletTasksVOGetBytask(ByVal TaskId As Long) As TobPalletTasksVOSDO
        Try
            If TobPalletTasksDao Is Nothing Then
                TobPalletTasksDao = New TobPalletTasksDao
            End If
            Return TobPalletTasksDao.findTobPalletTasksVOCriteriaByTask(TaskId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TinPalletTasksVOGetByKey'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The location type and id come right after the pallet task id, ahead of owner and depot, so
    ''' check the argument order when calling.
    ''' </summary>
    Public Sub ConfirmPalletTask(ByVal PalletTaskId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Uname As String)
        Try
            If TobPalletTasksDao Is Nothing Then
                TobPalletTasksDao = New TobPalletTasksDao
            End If
            TobPalletTasksDao.ConfirmPalletTask(PalletTaskId, LocationType, LocationId, OwnerId, DepotId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.ConfirmPalletTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Dao's Boolean for an LPN code within one packing id.
    ''' </summary>
    Public Function IsLpnOnProcessPacking(ByVal PackingId As Long, ByVal LpnCode As String) As Boolean
        Try
            If TobPackingOrderlinesDao Is Nothing Then
                TobPackingOrderlinesDao = New TobPackingOrderlinesDao
            End If
            Return TobPackingOrderlinesDao.IsLpnOnProcessPacking(PackingId, LpnCode)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TobPickingOrderlinesByLpnCode'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Paging pair with getVobPickingTaskLpnsVo6RowCount; pass the same filters to both.
    ''' </summary>
    Public Function VobPickingtask_lpns_vo6CriteriaByTask(ByVal FetchStart As Integer, ByVal FetchSize As Integer, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PickingTaskId As Long, ByVal LpnCode As String) As VobPickingtask_lpns_vo6SDO()
        ' Paging values come first, then owner, depot, picking task and LPN code, all passed to
        ' the Dao in that order.
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            Return TobPickingTasksDao.findVobPickingtask_lpns_vo6CriteriaByTask(FetchStart, FetchSize, OwnerId, DepotId, PickingTaskId, LpnCode)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findVobPickingtask_lpns_vo6CriteriaByTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Function getVobPickingTaskLpnsVo6RowCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PickingTaskId As Long, ByVal LpnCode As String) As Long
        Try
            If TobPickingTasksDao Is Nothing Then
                TobPickingTasksDao = New TobPickingTasksDao
            End If
            Return TobPickingTasksDao.getVobPickingTaskLpnsVo6RowCount(OwnerId, DepotId, PickingTaskId, LpnCode)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.getVobPickingTaskLpnsVo6RowCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The replenish task key, owner and depot go to findVinReplenishTasksVo1Criteria in that
    ''' order.
    ''' </summary>
    Public Function TinReplenishTasksVO1GetByKey(ByVal TrpId As Long, ByVal TrpOwnerId As Long, ByVal TrpDepotId As Long) As VinReplenishTasksVo1SDO
        Try
            If TinReplenishTasksDao Is Nothing Then
                TinReplenishTasksDao = New TinReplenishTasksDao
            End If
            Return TinReplenishTasksDao.findVinReplenishTasksVo1Criteria(TrpId, TrpOwnerId, TrpDepotId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.TinReplenishTasksVO1GetByKey'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' TrpQtyConfirm is a Long, so a confirmed quantity cannot carry a fractional part.
    ''' </summary>
    Public Sub ConfirmReplenishTask(ByVal TrpId As Long, ByVal TrpQtyConfirm As Long, ByVal Uname As String)
        ' Confirms through the Dao's ConfirmTask method with the task id, the whole confirmed
        ' quantity and the user.
        Try
            If TinReplenishTasksDao Is Nothing Then
                TinReplenishTasksDao = New TinReplenishTasksDao
            End If
            TinReplenishTasksDao.ConfirmTask(TrpId, TrpQtyConfirm, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.ConfirmPutawayTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    Public Function findVinCycleCountingTasksVo2ByTaskCriteria(ByVal TaskId As Long) As VinCycleCountingTasksVo2SDO
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.findVinCycleCountingTasksVo2ByTaskCriteria(TaskId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findVinCycleCountingTasksVo2ByTaskCriteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same arguments as CompleteInventoryTaskRc, but it calls completeCycleCountingTask on the
    ''' same Dao.
    ''' </summary>
    Public Sub completeCycleCountingTask(ByVal InventoryTaskRcId As Long, ByVal Qty As Decimal, ByVal Uname As String)
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            TinInventoryTaskDao.completeCycleCountingTask(InventoryTaskRcId, Qty, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.completeCycleCountingTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    Public Function findVlyLocationsVo1ByCodeCriteria(ByVal Code As String, ByVal DepotId As Long) As VlyLocationsVo1SDO
        Try
            If TlyTrafficAreasDao Is Nothing Then
                TlyTrafficAreasDao = New TlyTrafficAreasDao
            End If
            If VlyLocationsDao Is Nothing Then
                VlyLocationsDao = New VlyLocationsDao
            End If
            ' The location is found by its code within one depot. No owner is passed.
            Return VlyLocationsDao.findVlyLocationsVo1ByCodeCriteria(Code, DepotId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findVlyLocationsVo1ByCodeCriteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the Dao's string reply for a batch code of one item, owner and depot, unchanged.
    ''' </summary>
    Public Function sp_batch_info(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ItemId As Long, ByVal BatchCode As String, ByVal Username As String) As String
        Try
            If TinLpnItemsDao Is Nothing Then
                TinLpnItemsDao = New TinLpnItemsDao
            End If
            Return TinLpnItemsDao.sp_batch_info(OwnerId, DepotId, ItemId, BatchCode, Username)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.sp_batch_info'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns a List, not an array like most lookups here, so callers use Count rather than
    ''' Length.
    ''' </summary>
    Public Function findVmtQualityStatesVo1Criteria(ByVal OwnerId As Long) As List(Of VmtQualityStatesVo1SDO)
        Try
            If TmtQualityStatesDao Is Nothing Then
                TmtQualityStatesDao = New TmtQualityStatesDao
            End If
            Return TmtQualityStatesDao.findVmtQualityStatesVo1Criteria(OwnerId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findVmtQualityStatesVo1Criteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Emty is passed to the Dao unchanged as a String.
    ''' </summary>
    Public Sub setInventoryTaskLineEmpty(ByVal intLId As Long, ByVal Emty As String, ByVal uName As String)
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            TinInventoryTaskDao.setInventoryTaskLineEmpty(intLId, Emty, uName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.releasePutawayTaskLocation'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Served by TinInventoryTaskDao, although it takes only the application version.
    ''' </summary>
    Public Function getRepositoryURL(ByVal appVersion As String) As String
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            Return TinInventoryTaskDao.getRepositoryURL(appVersion)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.getRepositoryURL'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the Dao's text summary for the task id without parsing it.
    ''' </summary>
    Public Function outboundTaskSummary(ByVal TaskId As Long) As String
        Try
            If TobOutboundTasksDao Is Nothing Then
                TobOutboundTasksDao = New TobOutboundTasksDao
            End If
            Return TobOutboundTasksDao.outboundTaskSummary(TaskId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.outboundTaskSummary'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Processes the outbound task given by TobId within one owner and depot, with the user name
    ''' last.
    ''' </summary>
    Public Sub processOutboundTask(ByVal TobId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserName As String)
        Try
            If TobOutboundTasksDao Is Nothing Then
                TobOutboundTasksDao = New TobOutboundTasksDao
            End If
            TobOutboundTasksDao.processOutboundTask(TobId, OwnerId, DepotId, UserName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.processOutboundTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Hashes a string into tagged lowercase hex text; it uses no Dao and no remote service.
    ''' </summary>
    Public Function SHA1Encode(ByVal key As String) As String
        ' A new provider is created on each call and no state is kept, so repeated calls with the
        ' same key give the same text.
        Dim sha1 As New SHA1CryptoServiceProvider
        ' ASCII encoding turns each non-ASCII character into '?' before hashing, so keys that
        ' differ only in such characters give the same result. A Nothing key makes GetBytes throw.
        Dim buffer() As Byte = System.Text.Encoding.ASCII.GetBytes(key)
        ' ComputeHash returns the 20-byte SHA-1 digest, and it replaces the input bytes held in
        ' buffer.
        buffer = sha1.ComputeHash(buffer)
        ' The output is this prefix followed by two lowercase hex digits for each of the 20 digest
        ' bytes, 45 characters in total.
        Dim result As String = "SHA1:"
        For Each b As Byte In buffer
            ' The x2 format pads each byte to two digits, so byte 10 becomes 0a and byte 255
            ' becomes ff. The hex part is therefore always 40 characters.
            result &= b.ToString("x2").ToLower
        Next
        Return result
    End Function

    Public Function findVibVibInboundworkTasklinesVo2Criteria(ByVal LpnId As String, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserName As String) As VibInboundworkTasklinesVo2SDO()
        Try
            If TmtRegulatoryDao Is Nothing Then
                TmtRegulatoryDao = New RegulatoryDao
            End If
            ' The Dao lookup is made with LpnId alone, which is a String here.
            Return TmtRegulatoryDao.findVibVibInboundworkTasklinesVo2Criteria(LpnId)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.processOutboundTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Sub updateInboundWorkTaskLines(ByVal pdata As String, ByVal uName As String)
        Try
            If TmtRegulatoryDao Is Nothing Then
                TmtRegulatoryDao = New RegulatoryDao
            End If
            ' pdata goes to the Dao as one string. Its layout is defined by the Dao, not by this
            ' method.
            TmtRegulatoryDao.updateInboundWorkTaskLines(pdata, uName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.processOutboundTask'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Makes exactly the same Dao call as DeleteInventoryCount, so the id given here is handled as
    ''' an inventory count id.
    ''' </summary>
    Public Sub DeleteBooking(ByVal InvtId As Long, ByVal Uname As String)
        Try
            If TinInventoryTaskDao Is Nothing Then
                TinInventoryTaskDao = New TinInventoryTaskDao
            End If
            TinInventoryTaskDao.DeleteInventoryCount(InvtId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CreateInventoryCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Bookings are found by a Long reference through TobBookingDao, and the Dao's array is
    ''' returned as is.
    ''' </summary>
    Public Function findVinLpnBookingsVo6CriteriaByRef(ByVal pReference As Long) As VinLpnBookingsVo6SDO()
        Try
            If TobBookingDao Is Nothing Then
                TobBookingDao = New TobBookingDao
            End If
            Return TobBookingDao.findVinLpnBookingsVo6CriteriaByRef(pReference)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinInventoryTaskDao.CreateInventoryCount'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Paging here uses Long Skip and Take. This method and the order, provider, inbound type, item
    ''' and picking lookups that follow all go through TibInboundOrdersDao, whether inbound or
    ''' outbound.
    ''' </summary>
    Public Function findVobOutboundOrdersVo1Criteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal Skip As Long, ByVal Take As Long) As List(Of BrireRa.VobOutboundOrdersVo1SDO)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            ' Skip and Take are Long here, while the earlier paged methods use Integer FetchStart
            ' and FetchSize. An Integer value passed here widens without a cast.
            Return TibInboundOrdersDao.findVobOutboundOrdersVo1Criteria(pOwnerId, pDepotId, pCriteria, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVibInboundOrdersVo1Criteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function findVibInboundOrdersVo1Criteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal Skip As Long, ByVal Take As Long) As List(Of BrireRa.VibInboundOrdersVo1SDO)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findVibInboundOrdersVo1Criteria(pOwnerId, pDepotId, pCriteria, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVibInboundOrdersVo1Criteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function findVmtProvidersVo1Criteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal Skip As Long, ByVal Take As Long) As List(Of BrireRa.VmtProvidersVo1SDO)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findVmtProvidersVo1Criteria(pOwnerId, pDepotId, pCriteria, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVmtProvidersVo1Criteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Function findVmtInboundTypesVo1Criteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal Skip As Long, ByVal Take As Long) As List(Of BrireRa.VmtInboundTypesVo1SDO)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findVmtInboundTypesVo1Criteria(pOwnerId, pDepotId, pCriteria, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVmtProvidersVo1Criteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The order header arrives as typed ids plus strings. iboDate and iboServiceDate are text, the
    ''' lines are packed into iboLines, and the Long the Dao returns is passed back unchanged.
    ''' </summary>
    Public Function createInboundOrder(ByVal iboOwnerId As Long, ByVal iboDepotId As Long, ByVal IboId As Long, ByVal iboOrder As String, ByVal iboOrder2 As String, ByVal iboPurchaseOrder As String, ByVal iboInvoice As String, ByVal iboDate As String, ByVal iboServiceDate As String, ByVal iboProviderId As Long, ByVal iboInboundTypeId As Long, ByVal iboState As String, ByVal iboNotes As String, ByVal iboLines As String, ByVal uName As String) As Long
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.createInboundOrder(iboOwnerId, iboDepotId, IboId, iboOrder, iboOrder2, iboPurchaseOrder, iboInvoice, iboDate, iboServiceDate, iboProviderId, iboInboundTypeId, iboState, iboNotes, iboLines, uName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.createInboundOrder'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Code comes first and the owner second, the reverse of VmtItemsVo5GetListByCode, which
    ''' reaches a Dao method of the same name through TmtItemsDao.
    ''' </summary>
    Public Function findVmtItemsVo5CriteriaByCode(ByVal Code As String, ByVal pOwnerId As Long, ByVal Skip As Long, ByVal Take As Long) As List(Of BrireRa.VmtItemsVo5SDO)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findVmtItemsVo5CriteriaByCode(Code, pOwnerId, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVmtItemsVo5CriteriaByCode'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns an array, while the order, provider and type lookups above return Lists.
    ''' </summary>
    Public Function findVobOutboundOrderlinesVo4Criteria(ByVal pOboId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal Skip As Long, ByVal Take As Long) As BrireRa.VobOutboundOrderlinesVo4SDO()
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findVobOutboundOrderlinesVo4Criteria(pOboId, pOwnerId, pDepotId, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVobOutboundOrderlinesVo4Criteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes only the inbound order id and the paging values. No owner or depot is passed.
    ''' </summary>
    Public Function findVibInboundOrderlinesVo1Criteria(ByVal pIboId As Long, ByVal Skip As Long, ByVal Take As Long) As BrireRa.VibInboundOrderlinesVo1SDO()
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findVibInboundOrderlinesVo1Criteria(pIboId, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVibInboundOrderlinesVo1Criteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Nine arguments go through in order. The destination LPN is given by code rather than by id,
    ''' and pQty is a Decimal.
    ''' </summary>
    Public Sub processPickingLineUfn(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pOboId As Long, ByVal pOolId As Long, ByVal pItemId As Long, ByVal pLpiId As Long, ByVal pDstLpnCode As String, ByVal pQty As Decimal, ByVal uName As String)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            TibInboundOrdersDao.processPickingLineUfn(pOwnerId, pDepotId, pOboId, pOolId, pItemId, pLpiId, pDstLpnCode, pQty, uName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.processPickingLineUfn'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads the picking view for one order line id within one owner and depot, using the same Long
    ''' paging values.
    ''' </summary>
    Public Function findVobPickingTplOolVo1Criteria(ByVal pOolId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal Skip As Long, ByVal Take As Long) As BrireRa.VobPickingTplOolVo1SDO()
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findVobPickingTplOolVo1Criteria(pOolId, pOwnerId, pDepotId, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVobPickingTplOolVo1Criteria'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Removes a picking line by pKoId within one owner and depot, with the user name last.
    ''' </summary>
    Public Sub deletePickingLineUfn(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pKoId As Long, ByVal uName As String)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            TibInboundOrdersDao.deletePickingLineUfn(pOwnerId, pDepotId, pKoId, uName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.processPickingLineUfn'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the result set as a string array in the Dao's own layout; pSortExpression is passed
    ''' through unchanged.
    ''' </summary>
    Public Function findOutboundOrdersVo1ResultSet(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal pSortExpression As String, ByVal Skip As Long, ByVal Take As Long) As String()
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            Return TibInboundOrdersDao.findOutboundOrdersVo1ResultSet(pOwnerId, pDepotId, pCriteria, pSortExpression, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findOutboundOrdersVo1ResultSet'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' pQty is a Long here, so only whole counts are passed on.
    ''' </summary>
    Public Sub PrinterInboundLine(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long, ByVal Sku As String, ByVal pQty As Long, ByVal Uname As String)
        Try
            If TibInboundOrdersDao Is Nothing Then
                TibInboundOrdersDao = New TibInboundOrdersDao
            End If
            TibInboundOrdersDao.PrinterInboundLine(OwnerId, DepotId, TaskId, Sku, pQty, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.closeContainer'" & vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

End Class
