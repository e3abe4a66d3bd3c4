' Holds one sales pipeline: a keyed Collection of Opportunity objects together with its identity,
' file location, dirty flag and a last-operation status pair (myError and myErrorMessage) that
' most operations set instead of throwing. The Visibility_* methods set or clear each
' opportunity's IsVisibleInList flag, and those flags then decide what VisibleCount,
' RevenueVisible, SetNode, the CSV export and the report dataset include. Loading goes from an XML
' file or string into a datasetPipeline and then through dataset2Pipeline, which rebuilds
' opportunities with PackData or Packv4Data; saving goes the other way through pipeline2DataSet.
' Cut, Copy and Paste move opportunities through globalClipboard, and Merge pulls them in from
' another Pipeline, settling duplicate keys by timestamp. Failures are mostly reported through
' ErrorStatus and ErrorMessage, so those are read after a call.
#Region "Option Explicit and Option Strict"
Option Explicit On
#End Region

#Region "Directives"
#Region "System Option"
Imports System.Convert
Imports System.IO
Imports System.Xml
#End Region
#End Region

''' <summary>
''' Being Serializable means every field type, including User and whatever the collections hold,
''' must also be serializable for a binary serialization of a pipeline to succeed.
''' </summary>
<Serializable()> Public Class Pipeline
#Region "Pablic Feilds"
    ''' <summary>
    ''' Keyed by each opportunity's Key string, 1-based like every VB Collection; adding a key that
    ''' is already present throws, which Paste, Merge, Update and dataset2Pipeline either catch or
    ''' count as a failure.
    ''' </summary>
    Public Opportunities As New Collection
    ''' <summary>
    ''' Replaced by a fresh GUID in the constructor and by the stored value when a dataset with a
    ''' "PipelineID" row is read back in dataset2Pipeline.
    ''' </summary>
    Public PipelineID As String = ""
    ''' <summary>
    ''' Construction time unless a loaded Pipeline row overrides it; pipeline2DataSet writes it as
    ''' the Timestamp of the "PipelineID" row.
    ''' </summary>
    Public PipelineCreated As DateTime = DateTime.Now
#End Region

#Region "Local Variables"
    ''' <summary>
    ''' Together with myErrorMessage this is the status of the most recent operation, exposed
    ''' through ErrorStatus and ErrorMessage; operations reset or overwrite it, so it only describes
    ''' the latest call.
    ''' </summary>
    Private myError As Boolean = False
    Private myErrorMessage As String = "" ' actually a message if there is not an error
    ''' <summary>
    ''' Path of the last successful XML load or save; assigning through the Location property also
    ''' renames the window.
    ''' </summary>
    Private myLocation As String = ""
    Private myKey As String
    ''' <summary>
    ''' The field name last passed to SetNode; Delete calls SetNode with it again so the node lists
    ''' match the remaining opportunities.
    ''' </summary>
    Private myNodeStr As String = ""
    ''' <summary>
    ''' NodeNames and NodeKey are parallel: item i of NodeNames is a displayed field value and item
    ''' i of NodeKey is that opportunity's DataKey for the same field, so both are cleared and
    ''' filled together to keep the indexes aligned.
    ''' </summary>
    Friend NodeNames As New Collection
    Friend NodeKey As New Collection
    ''' <summary>
    ''' Set to True by changes to the opportunities; the constructor and a successful xmlSave are
    ''' where this class sets it back to False.
    ''' </summary>
    Private myDirty As Boolean = False
    Friend User As New User
    ''' <summary>
    ''' The "hh mmtt" pattern gives a 12-hour clock, a space, minutes and AM/PM, so a pipeline
    ''' created at 2:05 PM starts as "New [02 05PM]" until Location is set.
    ''' </summary>
    Private myWindowName As String = "New [" + Format(Now, "hh mmtt") + "]"
    ''' <summary>
    ''' A class-level variable reused as the loop variable by almost every method below, so after
    ''' any loop it holds whatever opportunity that loop stopped on; no method reads it before
    ''' assigning it, and Merge's inner loop uses its own local so the outer loop's item is not
    ''' overwritten.
    ''' </summary>
    Private myLocalOpp As Opportunity
    ''' <summary>
    ''' Number of existing opportunities that the last Merge replaced with a newer copy; Merge
    ''' resets it at the start, and its return value counts only additions.
    ''' </summary>
    Friend MergeUpdateCount As Integer = 0
#End Region

#Region "Private Variables"
    Private myIsArchive As Boolean = False
#End Region

#Region "Public Methods"
#Region "Construction"
    ''' <summary>
    ''' Each new pipeline gets its own GUID, so two pipelines created in one session never share an
    ''' ID until one is loaded from a file.
    ''' </summary>
    Public Sub New()
        PipelineID = Guid.NewGuid.ToString
        myDirty = False
    End Sub
#End Region
#End Region

#Region "Properties"
#Region "Public Properties"
    ''' <summary>
    ''' The setter pushes the flag onto every opportunity currently in the collection before storing
    ''' it; opportunities added afterwards by Paste or Merge are not touched by this setter.
    ''' </summary>
    Public Property Is_Archive() As Boolean
        Get
            Return Me.myIsArchive
        End Get
        Set(ByVal Value As Boolean)
            For Each myLocalOpp In Me.Opportunities
                myLocalOpp.IsArchive = Value
            Next
            Me.myIsArchive = Value
        End Set
    End Property
    ''' <summary>
    ''' Counts only opportunities whose IsVisibleInList flag is set, so it reflects the latest
    ''' Visibility_* filtering; an empty pipeline gives 0.
    ''' </summary>
    Public ReadOnly Property VisibleCount() As Integer
        Get
            Dim myCount As Integer = 0
            For Each myLocalOpp In Me.Opportunities
                If myLocalOpp.IsVisibleInList Then
                    myCount += 1
                End If
            Next

            Return myCount
        End Get
    End Property
    ''' <summary>
    ''' Counts overdue opportunities whether or not they are visible in the list.
    ''' </summary>
    Public ReadOnly Property OverDueCount() As Integer
        Get
            Dim myCount As Integer = 0
            For Each myLocalOpp In Me.Opportunities
                If myLocalOpp.IsOverdue Then
                    myCount += 1
                End If
            Next

            Return myCount
        End Get
    End Property
    Public ReadOnly Property Key() As String
        Get
            Return myKey
        End Get
    End Property
    ''' <summary>
    ''' Not reset on read; it keeps the outcome of the last operation that touched myError until
    ''' another operation changes it.
    ''' </summary>
    Public ReadOnly Property ErrorStatus() As Boolean
        Get
            Return myError
        End Get
    End Property
    Public ReadOnly Property ErrorMessage() As String
        Get
            Return myErrorMessage
        End Get
    End Property
    ''' <summary>
    ''' Setting a path also derives the window name from the file name without its extension, so
    ''' "east.xml" becomes "east"; Load assigns through this property only after a successful read.
    ''' </summary>
    Public Property Location() As String
        Get
            Return myLocation
        End Get
        Set(ByVal Value As String)
            myLocation = Value
            myWindowName = Path.GetFileNameWithoutExtension(Value)
        End Set
    End Property
    ''' <summary>
    ''' Appends " [Archive]" when the pipeline is archived, so "east" shows as "east [Archive]".
    ''' </summary>
    Public ReadOnly Property WindowName() As String
        Get
            Dim myArchiveMark As String = ""
            If Me.Is_Archive Then
                myArchiveMark = " [Archive]"
            End If
            Return myWindowName + myArchiveMark
        End Get
    End Property

    ''' <summary>
    ''' Returns the field name given to SetNode, whose distinct values fill NodeNames.
    ''' </summary>
    Public ReadOnly Property NodeLabel() As String
        Get
            Return myNodeStr
        End Get
    End Property

    ''' <summary>
    ''' Default indexed property, so pipeline(a, q, d) calls it; it sums each opportunity's Revenue
    ''' for the given amount, quantity and discount field indexes, ignores visibility, and returns 0
    ''' for an empty pipeline.
    ''' </summary>
    Default Public ReadOnly Property Revenue(ByVal AmountIndex As Integer, ByVal QuantityIndex As Integer, ByVal DiscountIndex As Integer) As Decimal
        Get
            Dim myReturn As Decimal = 0D
            For Each myLocalOpp In Me.Opportunities
                myReturn += myLocalOpp.Revenue(AmountIndex, QuantityIndex, DiscountIndex)
            Next
            Return myReturn
        End Get
    End Property
    ''' <summary>
    ''' Same sum as Revenue but restricted to opportunities currently visible in the list, so it
    ''' follows the last filter applied.
    ''' </summary>
    Public ReadOnly Property RevenueVisible(ByVal AmountIndex As Integer, ByVal QuantityIndex As Integer, ByVal DiscountIndex As Integer) As Decimal
        Get
            Dim myReturn As Decimal = 0D
            For Each myLocalOpp In Me.Opportunities
                If myLocalOpp.IsVisibleInList Then
                    myReturn += myLocalOpp.Revenue(AmountIndex, QuantityIndex, DiscountIndex)
                End If
            Next
            Return myReturn
        End Get
    End Property

    ''' <summary>
    ''' Divides the total over all opportunities, hidden ones included, by the full Count: three
    ''' opportunities totalling 900 give 300.
    ''' </summary>
    Public ReadOnly Property RevenueAverage(ByVal AmountIndex As Integer, ByVal QuantityIndex As Integer, ByVal DiscountIndex As Integer) As Decimal
        Get
            Dim myAverageRevenue As Decimal = 0D
            Try
                ' With no opportunities this is a Decimal division by zero, which throws and is
                ' caught below, so an empty pipeline averages 0.
                myAverageRevenue = CDec(Me.Revenue(AmountIndex, QuantityIndex, DiscountIndex) / Opportunities.Count)
            Catch tmpException As Exception
                myAverageRevenue = 0D
            End Try

            Return myAverageRevenue
        End Get
    End Property

    ''' <summary>
    ''' Only turns matching opportunities visible and never hides any, so a pure text filter needs
    ''' Visibility_Of_All(False) first; index 0 means no field and leaves all flags unchanged.
    ''' </summary>
    Friend Sub Visibility_By_Text_In_Field(ByVal theText As String, ByVal theIndex As Integer)
        Dim myDataValue As String
        If theIndex = 0 Then Exit Sub

        For Each myLocalOpp In Me.Opportunities
            myDataValue = myLocalOpp.Data(theIndex)
            ' InStr returns the 1-based position of the match or 0 when absent, and the comparison
            ' ignores case, so "acme" matches "ACME Corp"; an empty search text makes InStr return
            ' 1, so every opportunity becomes visible.
            If InStr(myDataValue.ToLower, theText.ToLower, CompareMethod.Text) > 0 Then
                myLocalOpp.IsVisibleInList = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Overwrites every flag, so afterwards exactly the overdue opportunities are visible, whatever
    ''' filter was applied before.
    ''' </summary>
    Friend Sub Visibility_By_OverDue()
        For Each myLocalOpp In Me.Opportunities
            If myLocalOpp.IsOverdue Then
                myLocalOpp.IsVisibleInList = True
            Else
                myLocalOpp.IsVisibleInList = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Changes only opportunities in the given state and leaves the rest alone, so repeated calls
    ''' for different states build up a combined filter.
    ''' </summary>
    Friend Sub Visibility_By_Status(ByVal status As Opportunity.OpportunityState, ByVal Visible As Boolean)
        For Each myLocalOpp In Me.Opportunities
            If myLocalOpp.State = status Then
                myLocalOpp.IsVisibleInList = Visible
            End If
        Next
    End Sub

    Friend Sub Visibility_Of_All(ByVal seeEm As Boolean)
        For Each myLocalOpp In Me.Opportunities
            myLocalOpp.IsVisibleInList = seeEm
        Next
    End Sub

    ''' <summary>
    ''' Only hides, never shows, so it narrows whatever filter is already in place; comparing
    ''' against the start of the day after endDate keeps everything modified during the whole of
    ''' endDate, even when endDate carries a midnight time.
    ''' </summary>
    Friend Sub Visibility_By_Modified_Dates(ByVal startDate As Date, ByVal endDate As Date)
        For Each myLocalOpp In Me.Opportunities
            If myLocalOpp.LastModified < startDate Or myLocalOpp.LastModified >= DateAdd(DateInterval.Day, 1, endDate) Then
                myLocalOpp.IsVisibleInList = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same narrowing rule as the modified-date filter, applied to the creation date; startDate is
    ''' inclusive and the whole of endDate is kept.
    ''' </summary>
    Friend Sub Visibility_By_Creation_Dates(ByVal startDate As Date, ByVal endDate As Date)
        For Each myLocalOpp In Me.Opportunities
            If myLocalOpp.DateCreated < startDate Or myLocalOpp.DateCreated >= DateAdd(DateInterval.Day, 1, endDate) Then
                myLocalOpp.IsVisibleInList = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Hides opportunities whose closed time is before startDate or later than one day past
    ''' endDate; like the other date filters it never makes anything visible.
    ''' </summary>
    Friend Sub Visibility_By_Closed_Dates(ByVal startDate As Date, ByVal endDate As Date)
        Dim myClosedDate As Date

        For Each myLocalOpp In Me.Opportunities
            myClosedDate = myLocalOpp.ClosedDateTime
            If myClosedDate < startDate Or myClosedDate > DateAdd(DateInterval.Day, 1, endDate) Then
                myLocalOpp.IsVisibleInList = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Does nothing when no booking-date field is configured (BookDateIndex 0); otherwise the
    ''' day-level booking date is compared directly with both bounds and out-of-range opportunities
    ''' are hidden.
    ''' </summary>
    Friend Sub Visibility_By_Booking_Dates(ByVal startDate As Date, ByVal endDate As Date)
        Dim myBookingDate As Date

        If globalLabels.BookDateIndex = 0 Then Exit Sub

        For Each myLocalOpp In Me.Opportunities
            myBookingDate = myLocalOpp.BookingDate(globalLabels.BookDateIndex, Opportunity.BookingDateType.Day)
            If myBookingDate < startDate Or myBookingDate > endDate Then
                myLocalOpp.IsVisibleInList = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds each clipboard opportunity under its own key; a key already in this pipeline makes Add
    ''' throw, which is counted as a failure rather than stopping the loop.
    ''' </summary>
    Friend Function Paste() As Integer
        Dim myReturn As Integer = 0
        Dim myFailures As Integer = 0
        For Each myLocalOpp In globalClipboard.Opportunities
            Try
                Me.Opportunities.Add(myLocalOpp, myLocalOpp.Key)
                myReturn += 1
            Catch tmpException As Exception
                myFailures += 1
            End Try
        Next

        ' Three added and one rejected leave the message "Added 3 sales opportunity(s) Could not
        ' add 1 sales opportunity(s)." with ErrorStatus True.
        If myReturn > 0 Then Me.Dirty = True
        myErrorMessage = "Added " + myReturn.ToString + " sales opportunity(s)"
        myError = False
        If myFailures > 0 Then
            myErrorMessage += " Could not add " + myFailures.ToString + " sales opportunity(s)."
            myError = True
        End If

        Return myReturn
    End Function
    ''' <summary>
    ''' Returns 0 and leaves the clipboard alone for a missing or empty key array; otherwise the
    ''' clipboard is emptied first, even if none of the keys turn out to exist.
    ''' </summary>
    Friend Function Cut(ByVal theKeyArray As System.Array) As Integer
        If theKeyArray Is Nothing Then Return 0
        If theKeyArray.Length = 0 Then Return 0

        globalClipboard.RemoveAllOpportunities()
        Dim myDeleted As Integer = 0
        For myIndex As Integer = 0 To theKeyArray.Length - 1
            Try
                ' Lookup, clipboard add and removal share one Try, so an unknown key is skipped
                ' silently; adding to the clipboard before removing means a failed clipboard add
                ' leaves the opportunity in this pipeline.
                myLocalOpp = Me.Opportunities(theKeyArray(myIndex))
                globalClipboard.Opportunities.Add(myLocalOpp, myLocalOpp.Key)
                Me.Opportunities.Remove(theKeyArray(myIndex))
                myDeleted += 1
                Me.Dirty = True
            Catch tmpException As Exception
            End Try
        Next
        Return myDeleted
    End Function
    ''' <summary>
    ''' Same selection rules as Cut but leaves this pipeline and its Dirty flag untouched; unknown
    ''' keys are skipped silently and the return value counts only opportunities placed on the
    ''' clipboard.
    ''' </summary>
    Friend Function Copy(ByVal theKeyArray As System.Array) As Integer
        If theKeyArray Is Nothing Then Return 0
        If theKeyArray.Length = 0 Then Return 0

        globalClipboard.RemoveAllOpportunities()
        Dim myCopied As Integer = 0

        For myIndex As Integer = 0 To theKeyArray.Length - 1
            Try
                myLocalOpp = Me.Opportunities(theKeyArray(myIndex))
                globalClipboard.Opportunities.Add(myLocalOpp, myLocalOpp.Key)
                myCopied += 1
            Catch tmpException As Exception
            End Try
        Next

        Return myCopied
    End Function

    ''' <summary>
    ''' Sums the repair counts that each opportunity's RepairDates returns and marks the pipeline
    ''' dirty only when at least one repair was made.
    ''' </summary>
    Friend Function RepairPipelineDates() As Integer
        Dim myRepairs As Integer = 0
        For Each myLocalOpp In Me.Opportunities
            myRepairs += myLocalOpp.RepairDates
        Next
        If myRepairs > 0 Then
            Me.Dirty = True
        End If

        Return myRepairs
    End Function

    Friend Property Dirty() As Boolean
        Get
            Return myDirty
        End Get
        Set(ByVal Value As Boolean)
            myDirty = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns how many opportunities were added; replacements of existing ones are counted
    ''' separately in MergeUpdateCount, and either kind of change marks the pipeline dirty.
    ''' </summary>
    Friend Function Merge(ByVal thePipeline As Pipeline, ByVal addDuplicates As Boolean, ByVal keepSalesOwner As Boolean) As Integer
        Dim myAddCount As Integer = 0
        MergeUpdateCount = 0
        For Each myLocalOpp In thePipeline.Opportunities
            ' When the owner is not kept, each incoming opportunity's SalesOwner is overwritten
            ' with the current user's name from globalSettings.UserInfo(1) before any duplicate
            ' check.
            If keepSalesOwner = False Then
                myLocalOpp.SalesOwner = globalSettings.UserInfo(1)
            End If
            Dim myKey As String = myLocalOpp.Key
            Dim myDuplicateFound As Boolean = False
            ' A linear scan by key decides whether the incoming opportunity collides with one
            ' already here.
            For Each myDupOpp As Opportunity In Me.Opportunities
                If myDupOpp.Key = myKey Then
                    myDuplicateFound = True
                    Exit For
                End If
            Next
            If myDuplicateFound Then
                If addDuplicates Then
                    ' With addDuplicates on, NewRecordNumber is called first and the opportunity
                    ' is added under its Key as read after that call.
                    myLocalOpp.NewRecordNumber()
                    Me.Opportunities.Add(myLocalOpp, myLocalOpp.Key)
                    myAddCount += 1
                Else
                    Dim myExistingOpp As Opportunity = CType(Me.Opportunities.Item(myKey), Opportunity)
                    Dim myExistingTimeStamp As Date = myExistingOpp.TimeStampSet
                    Dim myNewOppTimeStamp As Date = myLocalOpp.TimeStampSet
                    ' Only a strictly newer LastModified stamp wins: an incoming copy stamped an
                    ' hour after the existing one replaces it and raises MergeUpdateCount to 1,
                    ' while an equal or older stamp keeps the existing one.
                    If myNewOppTimeStamp > myExistingTimeStamp Then
                        ' The Collection has no replace operation, so the old item is removed and
                        ' the new one added under the same key, which moves it to the end of the
                        ' collection's order.
                        Me.Opportunities.Remove(myKey)
                        Me.Opportunities.Add(myLocalOpp, myKey)
                        MergeUpdateCount += 1
                    End If
                End If
            Else
                Me.Opportunities.Add(myLocalOpp, myKey)
                myAddCount += 1
            End If

        Next
        If myAddCount > 0 Or MergeUpdateCount > 0 Then Me.Dirty = True
        Return myAddCount
    End Function

    ''' <summary>
    ''' Repeatedly removes index 1, the first item in a 1-based Collection, until none remain; it
    ''' does not change the Dirty flag.
    ''' </summary>
    Friend Sub RemoveAllOpportunities()
        While Me.Opportunities.Count > 0
            Me.Opportunities.Remove(1)
        End While
    End Sub
    ''' <summary>
    ''' Replaces the stored opportunity that has the same key; if no such key exists, Remove throws
    ''' before anything is added, so the pipeline is unchanged and the method returns False with an
    ''' error message.
    ''' </summary>
    Friend Function Update(ByVal theOpportunity As Opportunity) As Boolean

        Try
            Me.Opportunities.Remove(theOpportunity.Key)
            ' Re-adding after removal puts the updated opportunity at the end of the collection's
            ' order.
            Me.Opportunities.Add(theOpportunity, theOpportunity.Key)
            Me.Dirty = True
            Return True
        Catch myException As Exception
            Update = False
            myError = True
            myErrorMessage = "Unable to update the sales opportunity."
        End Try
    End Function
    ''' <summary>
    ''' Builds the distinct, non-blank values of one named field across the visible opportunities,
    ''' keeping each value's DataKey alongside it in NodeKey.
    ''' </summary>
    Friend Sub SetNode(ByVal theNodeString As String)
        Dim myDup As Boolean
        myNodeStr = theNodeString
        ' Both lists are cleared first, so an empty or unknown field name leaves them empty rather
        ' than stale.
        While Me.NodeNames.Count > 0
            Me.NodeNames.Remove(1)
            Me.NodeKey.Remove(1)
        End While
        If myNodeStr = "" Or myNodeStr Is Nothing Then Exit Sub
        Dim myIndex As Integer = globalLabels.Name2Index(myNodeStr)
        ' Name2Index returning 0 means the name matched no field.
        If myIndex = 0 Then Exit Sub

        Dim i, myCount As Integer
        Dim myNode As String

        For Each myLocalOpp In Me.Opportunities
            If myLocalOpp.IsVisibleInList Then
                myDup = False
                For i = 1 To Me.NodeNames.Count
                    myNode = CStr(Me.NodeNames.Item(i))
                    ' Values are compared trimmed and lower-cased, so "East", " east " and "West"
                    ' produce just "East" and "West", with the first spelling kept exactly as
                    ' stored.
                    If myNode.Trim.ToLower = myLocalOpp.Data(myIndex).Trim.ToLower Then myDup = True
                Next
                If myDup = False Then
                    ' Values that are blank after trimming never become nodes.
                    If myLocalOpp.Data(myIndex).Trim.Length > 0 Then
                        Me.NodeNames.Add(myLocalOpp.Data(myIndex))
                        Me.NodeKey.Add(myLocalOpp.DataKey(myIndex))
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' A missing file fails before anything changes; past that check the current opportunities are
    ''' cleared, so an unsupported extension or a failed XML read leaves the pipeline empty.
    ''' </summary>
    Friend Function Load(ByVal fileLocation As String) As Boolean
        If Not File.Exists(fileLocation) Then
            myError = True
            myErrorMessage = "The file " + fileLocation + " does not exist."
            Return False
        End If

        Me.RemoveAllOpportunities()
        ' determine type and call function
        Dim lowerExt As String = Path.GetExtension(fileLocation).ToLower
        ' The extension is lower-cased first, so ".XML" and ".xml" are treated the same; ".xml" is
        ' the only format that loads.
        Select Case lowerExt
            Case ".xml"
                ' Assigning to the function name sets the return value, and Location is updated
                ' only when the XML read succeeded.
                Load = xmlLoad(fileLocation)
                If Load Then Me.Location = fileLocation
            Case Else
                myError = True
                myErrorMessage = "The file " + fileLocation + " could not be loaded."
                myLocation = ""
                Return False
        End Select
    End Function
    ''' <summary>
    ''' ".xml" writes the full pipeline through xmlSave, while ".csv" exports only the visible
    ''' opportunities through csvSave and leaves Location and Dirty unchanged; any other extension
    ''' fails with a message.
    ''' </summary>
    Friend Function Save(ByVal fileLocation As String) As Boolean
        Dim theExtension As String = Path.GetExtension(fileLocation).ToLower
        Select Case theExtension
            Case ".xml" ' only save in XML Format
                Return xmlSave(fileLocation)
            Case ".csv"
                Return csvSave(fileLocation)
            Case Else
                ' error message could not save
                myError = True
                myErrorMessage = "The file " + Path.GetFileName(fileLocation) + " could not be saved"
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Builds the storage dataset first; if pipeline2DataSet recorded a failure, nothing is written
    ''' and the function returns its default, False.
    ''' </summary>
    Private Function xmlSave(ByVal theFileName As String) As Boolean
        Dim myDataset As New datasetPipeline()
        myError = False
        myErrorMessage = theFileName + " has been saved"
        myDataset = Me.pipeline2DataSet
        If myError = False Then
            Try

                ' A write failure exits before Location and Dirty are touched, so the pipeline
                ' still counts as unsaved and keeps its previous path.
                myDataset.WriteXml(theFileName)

            Catch myException As Exception
                myError = True
                myErrorMessage = "Unable to store the pipeline in the file " + theFileName
                Exit Function
            End Try
            Me.Location = theFileName
            xmlSave = True
            Me.Dirty = False
        End If

        Exit Function
    End Function
    ''' <summary>
    ''' Uses the VB file number 1, so FileOpen throws if that number is already open elsewhere; the
    ''' header holds labels 1 through FieldCount, plus six address column labels when an address
    ''' field is configured.
    ''' </summary>
    Friend Function csvSave(ByVal theFileName As String) As Boolean
        Dim i As Integer
        Dim myString As String

        Try
            FileSystem.FileOpen(1, theFileName, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)

            myString = globalLabels.Label(1)
            For i = 2 To globalLabels.FieldCount
                myString = BuildDelimitedString(myString, ",", globalLabels.Label(i))
            Next
            Dim myAddress As New clsAddress
            If globalLabels.AddressIndex > 0 Then
                For i = 0 To 5
                    myString = BuildDelimitedString(myString, ",", myAddress.Label(i))
                Next
            End If
            FileSystem.PrintLine(1, myString)

            ' Only visible opportunities are written, one line each, in collection order.
            For Each myLocalOpp In Me.Opportunities
                If myLocalOpp.IsVisibleInList Then
                    myString = BuildDelimitedString("", ",", myLocalOpp.Data(1)).Substring(1)
                    For i = 2 To globalLabels.FieldCount
                        ' The replacement runs over the whole line built so far on each pass, so a
                        ' caret in any of these fields becomes " & ", turning "a^b" into "a & b".
                        myString = BuildDelimitedString(myString, ",", myLocalOpp.Data(i)).Replace("^", " & ")
                    Next
                    If globalLabels.AddressIndex > 0 Then
                        myAddress.LoadAddress(myLocalOpp.Data(globalLabels.AddressIndex))
                        ' The six address parts are appended after the caret replacement, so
                        ' carets inside them are written unchanged.
                        myString = myString + "," + myAddress.Address(0) + "," + myAddress.Address(1) + "," + myAddress.Address(2) + "," + myAddress.Address(3) + "," + myAddress.Address(4) + "," + myAddress.Address(5)
                    End If
                    FileSystem.PrintLine(1, myString)
                End If
            Next

            FileSystem.FileClose(1)
            csvSave = True
        Catch myException As Exception
            csvSave = False
            myError = True
            myErrorMessage = "The file " + Path.GetFileName(theFileName) + " could not be saved"
        End Try
        ' Closing again after the Try makes sure file 1 does not stay open when an exception
        ' skipped the close inside the Try.
        FileSystem.FileClose(1)
    End Function
    ' below is the code for loading the opportunity from the XML file.
    Friend Function xmlString() As String
        ' Serializes the whole pipeline, hidden opportunities included, into the same XML that
        ' xmlSave writes, without changing Location or Dirty; a row that fails is recorded in
        ' myError, but the text of the other rows is still returned.
        Dim myDataset As New datasetPipeline()

        myDataset = Me.pipeline2DataSet()
        Dim myStringWriter As New StringWriter()
        myDataset.WriteXml(myStringWriter)
        Return myStringWriter.ToString
    End Function
    ''' <summary>
    ''' Parses XML text and adds its rows through dataset2Pipeline without clearing the current
    ''' opportunities, so keys already present fail on Add and are reported through myError; a parse
    ''' failure leaves the pipeline unchanged and stores the exception message.
    ''' </summary>
    Friend Sub xmlString(ByVal theXMLString As String)
        Dim myDataset As New datasetPipeline
        Try
            myDataset.ReadXml(XmlReader.Create(New StringReader(theXMLString)))
        Catch myException As Exception
            myErrorMessage = myException.Message
            myError = True
            Exit Sub
        End Try
        dataset2Pipeline(myDataset)
        myDataset = Nothing
    End Sub
    ''' <summary>
    ''' The Using block closes the file before the rows are converted; a read failure returns the
    ''' default False, while a successful read returns True even if some rows fail, because
    ''' dataset2Pipeline records those in myError and replaces the status message.
    ''' </summary>
    Private Function xmlLoad(ByVal theFileName As String) As Boolean
        Dim myDataset As New datasetPipeline
        Try
            Using myReader As XmlReader = XmlReader.Create(theFileName)
                myDataset.ReadXml(myReader)
            End Using
            myError = False
            myErrorMessage = "Read sales pipeline " + theFileName
        Catch myException As Exception
            myError = True
            myErrorMessage = "Unable to read the XML file " + theFileName
            Exit Function
        End Try
        dataset2Pipeline(myDataset)

        xmlLoad = True
    End Function
    ''' <summary>
    ''' Removes each given key; the returned text reports successes, while failures are reported
    ''' separately through ErrorStatus and ErrorMessage.
    ''' </summary>
    Friend Function Delete(ByVal oppKey() As String) As String

        Dim deleteCount As Integer = 0
        Dim failedCount As Integer = 0
        ' delete = success message

        myError = False
        myErrorMessage = ""

        Dim strReturn As String

        Dim iOpp As Integer
        For iOpp = 0 To oppKey.Length - 1
            Try
                Me.Opportunities.Remove(oppKey(iOpp))
                deleteCount += 1
                Me.Dirty = True
            Catch tmpException As Exception
                failedCount += 1
                myError = True
                ' The message is rebuilt on each failure, so it holds only the latest count: two
                ' unknown keys leave " 2 opportunity(s) were not deleted."
                myErrorMessage = " " + CStr(failedCount) + " opportunity(s) were not deleted."
            End Try
        Next
        ' Rebuilding the node list drops values that were supplied only by the deleted
        ' opportunities.
        Me.SetNode(myNodeStr)
        ' Zero deletions read "0 opportunities were deleted"; only exactly one uses the singular
        ' wording.
        If deleteCount = 1 Then
            strReturn = "One opportunity was deleted"
        Else
            strReturn = CStr(deleteCount) + " opportunities were deleted"
        End If

        Delete = strReturn

    End Function
#End Region
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Builds the storage dataset: one Pipeline row whose ID is the literal "PipelineID" that
    ''' dataset2Pipeline looks for, one SO row per opportunity regardless of visibility, and one
    ''' Users row from Me.User; failures are appended to myErrorMessage while the partly filled
    ''' dataset is still returned.
    ''' </summary>
    Public Function pipeline2DataSet() As datasetPipeline
        Dim myOpportunity As New Opportunity
        Dim myDataset As New datasetPipeline()
        myError = False
        myErrorMessage = ""
        Dim myPipelineRow As datasetPipeline.PipelineRow
        myPipelineRow = myDataset.Pipeline.NewPipelineRow
        myPipelineRow.ID = "PipelineID"
        myPipelineRow.Timestamp = PipelineCreated
        myPipelineRow.Value1 = PipelineID
        Try
            myDataset.Pipeline.Rows.Add(myPipelineRow)
        Catch myException As Exception
            myError = True
            myErrorMessage = "Unable to save the pipeline indetification information"
        End Try
        myPipelineRow = Nothing

        For Each myOpportunity In Me.Opportunities
            Try
                Dim SORow As datasetPipeline.SORow
                SORow = myDataset.SO.NewSORow
                SORow.Item("D1") = myOpportunity.Data(1)
                SORow.Item("D2") = myOpportunity.Data(2)
                SORow.Item("D3") = myOpportunity.Data(3)
                SORow.Item("D4") = myOpportunity.Data(4)
                SORow.Item("D5") = myOpportunity.Data(5)
                SORow.Item("D6") = myOpportunity.Data(6)
                SORow.D7 = myOpportunity.Data(7)
                SORow.Item("D8") = myOpportunity.Data(8)
                SORow.Item("D9") = myOpportunity.Data(9)
                SORow.Item("D10") = myOpportunity.Data(10)
                SORow.Item("D11") = myOpportunity.Data(11)
                SORow.Item("D12") = myOpportunity.Data(12)
                SORow.Item("D13") = myOpportunity.Data(13)
                SORow.Item("D14") = myOpportunity.Data(14)
                SORow.Item("D15") = myOpportunity.Data(15)
                SORow.Item("D16") = myOpportunity.Data(16)
                SORow.Item("D17") = myOpportunity.Data(17)
                SORow.Item("D18") = myOpportunity.Data(18)
                SORow.Item("D19") = myOpportunity.Data(19)
                SORow.Item("D20") = myOpportunity.Data(20)
                ' replace A1 field
                SORow.Item("A1") = myOpportunity.Analysis2String(myOpportunity.AnalysisItem)
                SORow.Item("A2") = myOpportunity.Analysis2String(myOpportunity.AnalysisCompetitiveItem)

                SORow.Item("SalesOwner") = myOpportunity.SalesOwner
                SORow.Item("DateCreated") = myOpportunity.DateCreated

                SORow.DateClosed = myOpportunity.ClosedDateTime


                ' The record number is stored as text; on reading, dataset2Pipeline treats a
                ' non-numeric value as the current format and a numeric one as an older file that
                ' needs conversion.
                SORow.Item("RecordNumber") = myOpportunity.RecordNumber.ToString
                SORow.Item("LastModified") = myOpportunity.TimeStampSet
                SORow.Item("Watch") = myOpportunity.Watch
                ' The state is stored as its enum name and turned back into a state by
                ' globalStateFromString in PackData.
                SORow.State() = myOpportunity.State.ToString
                SORow.Journal = myOpportunity.Journal
                SORow.Journal1 = myOpportunity.Journal1
                SORow.Journal2 = myOpportunity.Journal2

                myDataset.SO.AddSORow(SORow)
            Catch myException As Exception
                myError = True
                myErrorMessage += "Unable to save a sales opportunity"
            End Try
        Next
        myOpportunity = Nothing

        Dim UsersRow As datasetPipeline.UsersRow = myDataset.Users.NewUsersRow
        Try
            UsersRow.Item("Name") = CStr(Me.User.Name)
            UsersRow.Item("Company") = CStr(Me.User.Company)
            UsersRow.Item("ID") = CStr(Me.User(3))
            UsersRow.Item("Email") = CStr(Me.User.Email)
            UsersRow.Item("Phone") = CStr(Me.User.Telephone)
            myDataset.Users.AddUsersRow(UsersRow)
        Catch
            myError = True
            myErrorMessage += " Unable to save a user"
        End Try
        UsersRow = Nothing
        System.GC.Collect()

        Return myDataset
    End Function

    ''' <summary>
    ''' Builds the report dataset: one XO row with the column labels 1 to 55, navigation thresholds,
    ''' analysis labels and journal names, then one SO row of formatted values for each visible
    ''' opportunity; theGroupName picks the field that fills the group label and sort columns, and
    ''' noCaret turns carets in D20 into ", ".
    ''' </summary>
    Public Function pipeline2DataSet(ByVal theGroupName As String, ByVal noCaret As Boolean) As datasetReport
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' this must be performed at the report level
        ' Prepare the group by clause 
        ' ================================================================================
        ' groups are hard coded and may be tied to dropdown lists
        ' The following specific groups exist:
        ' Labels
        ' Rating
        ' 	Solution Impact
        ' 	Sales Impact
        ' 	Position Rating
        ' 	Competitive Solution Impact
        ' 	Competitive Sales Impact
        ' 	Competitive Postion Rating
        ' 	Can't figure out what the difference is between these groups
        ' these are legacy groups. They will probably be replaced in time.
        ' these are all false groups that show the subtotals and summaries
        ' for false groups no record is inserted into the output dataset
        ' otherwise the entries are replicated per group
        ' ================================================================================
        Cursor.Current = Cursors.WaitCursor
        Dim myOpportunity As New Opportunity
        Dim myDataset As New datasetReport() ' provides the report writer capability
        Dim myAddress As New clsAddress

        ' A failure while filling the header row is swallowed, so the report can come back without
        ' its XO row while still having data rows.
        Try
            Dim XORow As datasetReport.XORow = myDataset.XO.NewXORow
            XORow.L1 = globalLabels.Label(1)
            XORow.L2 = globalLabels.Label(2)
            XORow.L3 = globalLabels.Label(3)
            XORow.L4 = globalLabels.Label(4)
            XORow.L5 = globalLabels.Label(5)
            XORow.L6 = globalLabels.Label(6)
            XORow.L7 = globalLabels.Label(7)
            XORow.L8 = globalLabels.Label(8)
            XORow.L9 = globalLabels.Label(9)
            XORow.L10 = globalLabels.Label(10)
            XORow.L11 = globalLabels.Label(11)
            XORow.L12 = globalLabels.Label(12)
            XORow.L13 = globalLabels.Label(13)
            XORow.L14 = globalLabels.Label(14)
            XORow.L15 = globalLabels.Label(15)
            XORow.L16 = globalLabels.Label(16)
            XORow.L17 = globalLabels.Label(17)
            XORow.L18 = globalLabels.Label(18)
            XORow.L19 = globalLabels.Label(19)
            XORow.L20 = globalLabels.Label(20)
            XORow.L21_Revenue = globalLabels.Label(21)
            XORow.L22_Weighted_Revenue = globalLabels.Label(22)
            XORow.L23_Booking_Week = globalLabels.Label(23)
            XORow.L24_Booking_Month = globalLabels.Label(24)
            XORow.L25_Booking_Quarter = globalLabels.Label(25)
            XORow.L26_Booking_Year = globalLabels.Label(26)

            XORow.L27_Age_In_Days = globalLabels.Label(27)
            XORow.L28_User_Name = globalLabels.Label(28)
            XORow.L29_User_Company = globalLabels.Label(29)
            XORow.L30_User_Identification = globalLabels.Label(30)
            XORow.L31_User_Email = globalLabels.Label(31)
            XORow.L32_User_Phone = globalLabels.Label(32)
            XORow.L33_Past_Due = globalLabels.Label(33)
            XORow.L34_Date_Time_Created = globalLabels.Label(34)
            XORow.L35_Date_Time_Modified = globalLabels.Label(35)
            XORow.L36_SalesOwner = globalLabels.Label(36)

            XORow.L37_Rating = globalLabels.Label(37)
            XORow.L38_Solution_Impact = globalLabels.Label(38)
            XORow.L39_Sales_Impact = globalLabels.Label(39)
            XORow.L40_Position = globalLabels.Label(40)
            XORow.L41_Comp_Solution_Impact = globalLabels.Label(41)
            XORow.L42_Comp_Sales_Impact = globalLabels.Label(42)
            XORow.L43_Comp_Position = globalLabels.Label(43)

            XORow.L44_Advantage = globalLabels.Label(44)
            XORow.L45_Watch = globalLabels.Label(45)

            XORow.L46_Product = globalLabels.Label(46)
            XORow.L47_Booking_Date = globalLabels.Label(47)
            XORow.L48_Quantity = globalLabels.Label(48)
            XORow.L49_Discount = globalLabels.Label(49)
            XORow.L50_Price = globalLabels.Label(50)
            XORow.L51_Stage = globalLabels.Label(51)
            XORow.L52_Probability = globalLabels.Label(52)

            XORow.L53_Territory = globalLabels.Label(53)
            XORow.L54_Type = globalLabels.Label(54)
            XORow.L55_State = globalLabels.Label(55)

            XORow.OrphanDaysString = globalSettings.NavigationOrphaned.ToString
            XORow.OrphanDaysValue = globalSettings.NavigationOrphaned
            XORow.SeniorDaysString = globalSettings.NavigationSenior.ToString
            XORow.SeniorDaysValue = globalSettings.NavigationSenior
            ' FormatCurrency uses the current culture's defaults, so 50000 becomes "$50,000.00"
            ' under a US culture.
            XORow.BigDealsString = FormatCurrency(globalSettings.NavigationKeyDeal, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            XORow.BigDealsValue = globalSettings.NavigationKeyDeal
            XORow.GroupedByString = "None"
            ' -------------------------------------------------------------------
            ' Analysis Report Labes
            ' -------------------------------------------------------------------
            XORow.SalesAnalysisLabel1 = globalLabels.AnalysisLabel(0)
            XORow.SalesAnalysisLabel2 = globalLabels.AnalysisLabel(1)
            XORow.SalesAnalysisLabel3 = globalLabels.AnalysisLabel(2)
            XORow.SalesAnalysisLabel4 = globalLabels.AnalysisLabel(3)
            XORow.SalesAnalysisLabel5 = globalLabels.AnalysisLabel(4)
            XORow.SalesAnalysisLabel6 = globalLabels.AnalysisLabel(5)
            XORow.SalesAnalysisLabel7 = globalLabels.AnalysisLabel(6)
            XORow.SalesAnalysisLabel8 = globalLabels.AnalysisLabel(7)
            XORow.SalesAnalysisLabel9 = globalLabels.AnalysisLabel(8)
            XORow.SalesAnalysisLabel10 = globalLabels.AnalysisLabel(9)
            XORow.SalesAnalysisLabel11 = globalLabels.AnalysisLabel(10)
            XORow.SalesAnalysisLabel12 = globalLabels.AnalysisLabel(11)
            XORow.SalesAnalysisLabel13 = globalLabels.AnalysisLabel(12)
            XORow.SalesAnalysisLabel14 = globalLabels.AnalysisLabel(13)
            XORow.SalesAnalysisLabel15 = globalLabels.AnalysisLabel(14)
            XORow.Journal1Name = globalLabels.Journal1Name
            XORow.Journal2Name = globalLabels.Journal2Name
            myDataset.XO.AddXORow(XORow)
            XORow = Nothing
        Catch tmpException As Exception
        End Try
        ' The status is reset once before the rows, so a failed row is still reported after the loop.
        myError = False
        myErrorMessage = ""
        For Each myOpportunity In Me.Opportunities
            ' determine if record needs to be filtered out either by overdue, type, or state
            ' if any of these filters are on and the value of the record matches then do not
            ' add it to the report
            If myOpportunity.IsVisibleInList = False Then
                ' Hidden opportunities jump straight to the nextRecord label just before Next, so
                ' they never reach the report.
                GoTo nextRecord
            End If
            Try
                ' create a new row and add a column and add to the table
                Dim SORow As datasetReport.SORow

                SORow = myDataset.SO.NewSORow
                ' strShaper rewrites any value IsDate accepts as yyyy/MM/dd, which sorts in date
                ' order as text, and turns Nothing into an empty string.
                SORow.Item("D1") = strShaper(myOpportunity.Data(1))
                SORow.Item("D2") = strShaper(myOpportunity.Data(2))
                SORow.Item("D3") = strShaper(myOpportunity.Data(3))
                SORow.Item("D4") = strShaper(myOpportunity.Data(4))
                SORow.Item("D5") = strShaper(myOpportunity.Data(5))
                SORow.Item("D6") = strShaper(myOpportunity.Data(6))
                SORow.Item("D7") = strShaper(myOpportunity.Data(7))
                SORow.Item("D8") = strShaper(myOpportunity.Data(8))
                SORow.Item("D9") = strShaper(myOpportunity.Data(9))
                SORow.Item("D10") = strShaper(myOpportunity.Data(10))
                SORow.Item("D11") = strShaper(myOpportunity.Data(11))
                SORow.Item("D12") = strShaper(myOpportunity.Data(12))
                SORow.Item("D13") = strShaper(myOpportunity.Data(13))
                SORow.Item("D14") = strShaper(myOpportunity.Data(14))
                SORow.Item("D15") = strShaper(myOpportunity.Data(15))
                SORow.Item("D16") = strShaper(myOpportunity.Data(16))
                SORow.Item("D17") = strShaper(myOpportunity.Data(17))
                SORow.Item("D18") = strShaper(myOpportunity.Data(18))
                SORow.Item("D19") = strShaper(myOpportunity.Data(19))
                If noCaret = True Then
                    SORow.Item("D20") = Replace(myOpportunity.Data(20), "^", ", ")
                Else
                    SORow.Item("D20") = myOpportunity.Data(20)
                End If

                ' the row must be completed
                SORow.Item("Revenue") = myOpportunity.Revenue(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex)
                SORow.WeightedRevenue = myOpportunity.RevenueWeighted

                SORow.Item("BookingDate") = myOpportunity.BookingDate(globalLabels.BookDateIndex, Opportunity.BookingDateType.Day)
                SORow.Item("BookingWeek") = myOpportunity.BookingDate(globalLabels.BookDateIndex, Opportunity.BookingDateType.Week)
                SORow.Item("BookingMonth") = myOpportunity.BookingDate(globalLabels.BookDateIndex, Opportunity.BookingDateType.Month)
                SORow.Item("BookingQuarter") = myOpportunity.BookingDate(globalLabels.BookDateIndex, Opportunity.BookingDateType.Quarter)
                SORow.Item("BookingYear") = myOpportunity.BookingDate(globalLabels.BookDateIndex, Opportunity.BookingDateType.Year)

                SORow.Item("AgeString") = myOpportunity.AgeString
                SORow.Item("AgeInDays") = 0 + myOpportunity.AgeInDays
                SORow.Item("PastDue") = myOpportunity.PastDue(globalLabels.BookDateIndex)
                SORow.PastDueString = myOpportunity.PastDueString
                SORow.Item("BookWeekString") = myOpportunity.Data(23)
                SORow.Item("BookMonthString") = myOpportunity.Data(24)
                SORow.Item("BookQuarterString") = myOpportunity.Data(25)
                SORow.Item("BookYearString") = myOpportunity.Data(26)

                SORow.Item("SalesOwner") = myOpportunity.SalesOwner
                SORow.Item("DateCreated") = myOpportunity.DateCreated.ToLongDateString
                SORow.Item("RecordNumber") = myOpportunity.RecordNumber.ToString
                SORow.Item("LastModified") = myOpportunity.TimeStampSet
                SORow.DateClosed = myOpportunity.ClosedDateTime
                SORow.DateClosedString = myOpportunity.ClosedDateTime.ToLongDateString
                SORow.Item("Watch") = myOpportunity.Watch
                SORow.WatchString = myOpportunity.WatchedString
                SORow.StateString = myOpportunity.State.ToString
                SORow.Journal = myOpportunity.Journal
                SORow.Journal1 = myOpportunity.Journal1
                SORow.Journal2 = myOpportunity.Journal2

                SORow.SalesCycleDays = myOpportunity.SalesCycleDays
                SORow.SalesCycleDaysString = myOpportunity.SalesCycleDaysString
                SORow.Active = myOpportunity.IsActive


                SORow.FY_BookingMonth = myOpportunity.FY_BookingMonth.ToString
                SORow.FY_BookingMonthString = myOpportunity.FY_BookingMonthString
                SORow.FY_BookingQuarter = myOpportunity.FY_BookingQuarter.ToString
                SORow.FY_BookingQuarterString = myOpportunity.FY_BookingQuarterString
                SORow.FY_ClosedMonth = myOpportunity.FY_ClosedMonth.ToString
                SORow.FY_ClosedMonthString = myOpportunity.FY_ClosedMonthString
                SORow.FY_ClosedQuarter = myOpportunity.FY_ClosedQuarter.ToString
                SORow.FY_ClosedQuarterString = myOpportunity.FY_ClosedQuarterString

                ' The user columns come from the current globalSettings.UserInfo rather than from
                ' the user stored with this pipeline; index 4 feeds UserID and index 3 feeds
                ' UserEmail.
                SORow.Item("UserName") = globalSettings.UserInfo(1)
                SORow.Item("UserCompany") = globalSettings.UserInfo(2)
                SORow.Item("UserID") = globalSettings.UserInfo(4)
                SORow.Item("UserEmail") = globalSettings.UserInfo(3)
                SORow.Item("UserPhone") = globalSettings.UserInfo(5)

                SORow.Product = myOpportunity.Product
                SORow.Quantity = ToDouble(myOpportunity.QuantityValue)

                SORow.Discount = CDbl(myOpportunity.DiscountValue)
                SORow.Price = CDbl(myOpportunity.PriceValue)
                SORow.Stage = CStr(myOpportunity.Stage)

                SORow.Probability = myOpportunity.ProbabilityString

                SORow.Territory = myOpportunity.Territory
                SORow.Type = myOpportunity.Type
                SORow.CompanyName = myOpportunity.Company
                SORow.Contact = myOpportunity.Contact
                SORow.Phone = myOpportunity.Phone
                SORow.TitleRole = myOpportunity.TitleRole

                myAddress.LoadAddress(myOpportunity.Data(globalLabels.AddressIndex))
                SORow.Address_Line1 = myAddress.Address(0)
                SORow.Address_Line2 = myAddress.Address(1)
                SORow.Address_City = myAddress.Address(2)
                SORow.Address_State_Province = myAddress.Address(3)
                SORow.Address_Postal_Code = myAddress.Address(4)
                SORow.Address_Country = myAddress.Address(5)
                SORow.Address_Complete = myAddress.Address_CleanedString

                ' Analysis items 0 to 4 are ratings, 5 to 9 solution impact and 10 to 14 sales
                ' impact; each numeric value sits beside its text from globalJudgementDescription,
                ' and the competitive columns use only items 5 to 14.
                SORow.Item("RatingValue1") = myOpportunity.AnalysisItem(0)
                SORow.Item("RatingValue2") = myOpportunity.AnalysisItem(1)
                SORow.Item("RatingValue3") = myOpportunity.AnalysisItem(2)
                SORow.Item("RatingValue4") = myOpportunity.AnalysisItem(3)
                SORow.Item("RatingValue5") = myOpportunity.AnalysisItem(4)
                SORow.Item("Rating1") = common.globalJudgementDescription(myOpportunity.AnalysisItem(0))
                SORow.Item("Rating2") = common.globalJudgementDescription(myOpportunity.AnalysisItem(1))
                SORow.Item("Rating3") = common.globalJudgementDescription(myOpportunity.AnalysisItem(2))
                SORow.Item("Rating4") = common.globalJudgementDescription(myOpportunity.AnalysisItem(3))
                SORow.Item("Rating5") = common.globalJudgementDescription(myOpportunity.AnalysisItem(4))

                SORow.Item("SolutionImpactValue1") = myOpportunity.AnalysisItem(5)
                SORow.Item("SolutionImpactValue2") = myOpportunity.AnalysisItem(6)
                SORow.Item("SolutionImpactValue3") = myOpportunity.AnalysisItem(7)
                SORow.Item("SolutionImpactValue4") = myOpportunity.AnalysisItem(8)
                SORow.Item("SolutionImpactValue5") = myOpportunity.AnalysisItem(9)
                SORow.Item("SolutionImpact1") = common.globalJudgementDescription(myOpportunity.AnalysisItem(5))
                SORow.Item("SolutionImpact2") = common.globalJudgementDescription(myOpportunity.AnalysisItem(6))
                SORow.Item("SolutionImpact3") = common.globalJudgementDescription(myOpportunity.AnalysisItem(7))
                SORow.Item("SolutionImpact4") = common.globalJudgementDescription(myOpportunity.AnalysisItem(8))
                SORow.Item("SolutionImpact5") = common.globalJudgementDescription(myOpportunity.AnalysisItem(9))

                SORow.Item("SalesImpactValue1") = myOpportunity.AnalysisItem(10)
                SORow.Item("SalesImpactValue2") = myOpportunity.AnalysisItem(11)
                SORow.Item("SalesImpactValue3") = myOpportunity.AnalysisItem(12)
                SORow.Item("SalesImpactValue4") = myOpportunity.AnalysisItem(13)
                SORow.Item("SalesImpactValue5") = myOpportunity.AnalysisItem(14)
                SORow.Item("SalesImpact1") = common.globalJudgementDescription(myOpportunity.AnalysisItem(10))
                SORow.Item("SalesImpact2") = common.globalJudgementDescription(myOpportunity.AnalysisItem(11))
                SORow.Item("SalesImpact3") = common.globalJudgementDescription(myOpportunity.AnalysisItem(12))
                SORow.Item("SalesImpact4") = common.globalJudgementDescription(myOpportunity.AnalysisItem(13))
                SORow.Item("SalesImpact5") = common.globalJudgementDescription(myOpportunity.AnalysisItem(14))

                SORow.Item("CompSolutionImpactValue1") = myOpportunity.AnalysisCompetitiveItem(5)
                SORow.Item("CompSolutionImpactValue2") = myOpportunity.AnalysisCompetitiveItem(6)
                SORow.Item("CompSolutionImpactValue3") = myOpportunity.AnalysisCompetitiveItem(7)
                SORow.Item("CompSolutionImpactValue4") = myOpportunity.AnalysisCompetitiveItem(8)
                SORow.Item("CompSolutionImpactValue5") = myOpportunity.AnalysisCompetitiveItem(9)
                SORow.Item("CompSolutionImpact1") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(5))
                SORow.Item("CompSolutionImpact2") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(6))
                SORow.Item("CompSolutionImpact3") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(7))
                SORow.Item("CompSolutionImpact4") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(8))
                SORow.Item("CompSolutionImpact5") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(9))

                SORow.Item("CompSalesImpactValue1") = myOpportunity.AnalysisCompetitiveItem(10)
                SORow.Item("CompSalesImpactValue2") = myOpportunity.AnalysisCompetitiveItem(11)
                SORow.Item("CompSalesImpactValue3") = myOpportunity.AnalysisCompetitiveItem(12)
                SORow.Item("CompSalesImpactValue4") = myOpportunity.AnalysisCompetitiveItem(13)
                SORow.Item("CompSalesImpactValue5") = myOpportunity.AnalysisCompetitiveItem(14)
                SORow.Item("CompSalesImpact1") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(10))
                SORow.Item("CompSalesImpact2") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(11))
                SORow.Item("CompSalesImpact3") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(12))
                SORow.Item("CompSalesImpact4") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(13))
                SORow.Item("CompSalesImpact5") = common.globalJudgementDescription(myOpportunity.AnalysisCompetitiveItem(14))

                ' The summary values call AnalysisValue over an index range; Position spans 5 to
                ' 14, covering both the solution-impact and the sales-impact items.
                SORow.RatingValue = CType(globalLabels.AnalysisValue(myOpportunity.AnalysisItem, 0, 4), Int64)
                SORow.RatingString = common.globalJudgementDescription(CType(globalLabels.AnalysisValue(myOpportunity.AnalysisItem, 0, 4), Integer))

                SORow.SolutionImpactValue = CType(globalLabels.AnalysisValue(myOpportunity.AnalysisItem, 5, 9), Int64)
                SORow.SolutionImpactString = common.globalJudgementDescription(CType(globalLabels.AnalysisValue(myOpportunity.AnalysisItem, 5, 9), Integer))

                SORow.SolutionImpactCompetitiveValue = CType(globalLabels.AnalysisValue(myOpportunity.AnalysisCompetitiveItem, 5, 9), Int64)
                SORow.SolutionImpactCompetitiveString = common.globalJudgementDescription(CType(globalLabels.AnalysisValue(myOpportunity.AnalysisCompetitiveItem, 5, 9), Integer))

                SORow.SalesImpactValue = CType(globalLabels.AnalysisValue(myOpportunity.AnalysisItem, 10, 14), Int64)
                SORow.SalesImpactString = common.globalJudgementDescription(CType(globalLabels.AnalysisValue(myOpportunity.AnalysisItem, 10, 14), Integer))

                SORow.SalesImpactCompetitiveValue = CType(globalLabels.AnalysisValue(myOpportunity.AnalysisCompetitiveItem, 10, 14), Int64)
                SORow.SalesImpactCompetitiveString = common.globalJudgementDescription(CType(globalLabels.AnalysisValue(myOpportunity.AnalysisCompetitiveItem, 10, 14), Integer))

                SORow.PositionValue = CType(globalLabels.AnalysisValue(myOpportunity.AnalysisItem, 5, 14), Int64)
                SORow.PostionString = common.globalJudgementDescription(CType(globalLabels.AnalysisValue(myOpportunity.AnalysisItem, 5, 14), Integer))

                SORow.PositionCompetitiveValue = CType(globalLabels.AnalysisValue(myOpportunity.AnalysisCompetitiveItem, 5, 14), Int64)
                SORow.PositionCompetitiveString = common.globalJudgementDescription(CType(globalLabels.AnalysisValue(myOpportunity.AnalysisCompetitiveItem, 5, 14), Integer))

                SORow.AdvantageString = myOpportunity.AdvantageString

                SORow.DateTimeCreated = myOpportunity.DateCreated
                SORow.DateTimeModified = myOpportunity.TimeStampSet

                ' With a label that resolves to a field, rows group by that field's value and sort
                ' by its DataKey; otherwise every row lands in a single "Pipeline" group.
                Dim iGrp As Integer = globalLabels.IndexFromLabel(theGroupName)
                If iGrp > 0 Then ' valid group
                    SORow.GroupLabelString = myOpportunity.Data(iGrp)
                    SORow.GroupSortString = myOpportunity.DataKey(iGrp) ' get sort key
                Else
                    SORow.GroupLabelString = "Pipeline"
                    SORow.GroupSortString = "Pipeline"
                End If

                myDataset.SO.AddSORow(SORow)
            Catch myException As Exception
                myError = True
                ' Only the latest failing row's message is kept, because each failure overwrites
                ' the message.
                myErrorMessage = "Unable to save a sales opportunity, " + myException.Message
            End Try
nextRecord:
        Next
        myOpportunity = Nothing
        myAddress = Nothing
        Return myDataset
    End Function

    ''' <summary>
    ''' Returns "" for Nothing or when conversion fails, a yyyy/MM/dd string for text that IsDate
    ''' accepts under the current culture, and the input unchanged otherwise.
    ''' </summary>
    Private Function strShaper(ByVal theString As String) As String
        strShaper = ""
        If theString Is Nothing Then Exit Function

        Try

            If IsDate(theString) Then
                strShaper = Format(CDate(theString), "yyyy/MM/dd")
            Else
                strShaper = theString
            End If
        Catch
            strShaper = ""
        End Try
    End Function
    ''' <summary>
    ''' Adds the dataset's contents to the current opportunities without clearing them first; Load
    ''' clears beforehand, while xmlString(String) does not.
    ''' </summary>
    Private Sub dataset2Pipeline(ByVal thedatasetPipeline As datasetPipeline)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '   Database Opportunity to
        '   This function instantiates the collection Opportunity and then
        '   creates new opportunities and fills in the values from the
        '   sptOpportunity data table.  FOr each instance of Opportunity
        '   the opportunity object creates an instance of each collection
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'read each record, creating a new opportunity and then
        'set the property by using another query recordset
        Dim myPipelineRecord As datasetPipeline.PipelineRow
        For Each myPipelineRecord In thedatasetPipeline.Pipeline.Rows
            If Not myPipelineRecord.IsIDNull Then
                ' Only a row whose ID is the literal "PipelineID" restores the pipeline's GUID and
                ' creation time; a bad value there is ignored and the current values stay.
                If myPipelineRecord.ID = "PipelineID" Then
                    Try
                        Me.PipelineID = myPipelineRecord.Value1
                        Me.PipelineCreated = myPipelineRecord.Timestamp
                    Catch tmpException As Exception
                    End Try
                End If
            End If
        Next
        myPipelineRecord = Nothing

        ' Ignore marks that the user has not yet been asked, so the conversion question is shown
        ' at most once per call and its answer is reused for every later numeric row.
        Dim myConvert As DialogResult = DialogResult.Ignore
        myError = False
        myErrorMessage = ""
        Dim myRecord As datasetPipeline.SORow
        For Each myRecord In thedatasetPipeline.SO.Rows
            Try
                Dim loadedOpp As New Opportunity
                ' CStr throws on a null record number, so such a row fails as a whole and is
                ' reported through myError.
                Dim recordNumber As String = CStr(myRecord.Item("RecordNumber"))
                ' A numeric record number marks a row in the older layout: answering Yes remaps
                ' its columns through Packv4Data, No reads them one to one through PackData, and
                ' either way the pipeline is marked dirty so the converted form can be saved.
                If Not IsNumeric(recordNumber) Then ' new pipeline format pack data
                    loadedOpp.RecordNumber = recordNumber
                    Me.PackData(loadedOpp, myRecord)
                Else
                    If myConvert = DialogResult.Ignore Then
                        myConvert = MessageBox.Show("This sales pipeline appears to be from a previous version. Was it based upon the Standard Template?", "Convert Sales Pipeline...", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    End If
                    If myConvert = DialogResult.Yes Then
                        Me.Packv4Data(loadedOpp, myRecord)
                        Me.Dirty = True
                    Else
                        Me.PackData(loadedOpp, myRecord)
                        Me.Dirty = True
                    End If
                End If
                ' Rows without an owner, creation time or modification time get the current user's
                ' name or the current time, so older files load with usable values.
                If myRecord.IsSalesOwnerNull Then
                    loadedOpp.SalesOwner = globalSettings.UserInfo.Name
                Else
                    loadedOpp.SalesOwner = CStr(myRecord.Item("SalesOwner"))
                End If

                ' this code patches people from previous releases without the timestamps
                If myRecord.IsDateCreatedNull Then
                    loadedOpp.DateCreated = DateTime.Now
                Else
                    loadedOpp.DateCreated = CDate(myRecord.Item("DateCreated"))
                End If
                If myRecord.IsLastModifiedNull Then
                    loadedOpp.TimeStampSet = DateTime.Now
                Else
                    loadedOpp.TimeStampSet = CDate(myRecord.Item("LastModified"))
                End If

                ' new code to trigger based upon state to see if the closed field is set
                If myRecord.IsDateClosedNull Then
                    loadedOpp.ClosedDateTime_Reset()
                Else
                    Try
                        loadedOpp.CloseDateTime_Stamp = myRecord.DateClosed
                    Catch myException As Exception
                        loadedOpp.ClosedDateTime_Reset()
                    End Try
                End If

                ' A key already present makes Add throw, so that row is dropped and its exception
                ' message becomes the status.
                Me.Opportunities.Add(loadedOpp, loadedOpp.Key)
            Catch myException As Exception
                Me.myError = True
                Me.myErrorMessage = myException.Message
            End Try
        Next
        myRecord = Nothing

        Dim userCompany As String
        Dim userEmail As String
        Dim userId As String
        Dim userName As String
        Dim userPhone As String
        Dim myUserRecord As datasetPipeline.UsersRow

        Try
            ' The user locals are not reset between rows, so a null column in a later row passes
            ' on the previous row's value, and a null column in the first row passes Nothing;
            ' SalesOwner is called once per row.
            For Each myUserRecord In thedatasetPipeline.Users.Rows
                If Not myUserRecord.IsNameNull Then
                    userName = myUserRecord.Name
                End If
                If Not myUserRecord.IsCompanyNull Then
                    userCompany = myUserRecord.Company
                End If
                If Not myUserRecord.IsIDNull Then
                    userId = myUserRecord.ID
                End If
                If Not myUserRecord.IsPhoneNull Then
                    userPhone = myUserRecord.Phone
                End If
                If Not myUserRecord.IsEmailNull Then
                    userEmail = myUserRecord.Email
                End If
                Me.User.SalesOwner(userName, userCompany, userId, userEmail, userPhone)
            Next
            myUserRecord = Nothing
            ' A successful user section sets the success status only when no opportunity row
            ' failed.
            If Me.myError = False Then
                ' Five rows give "5 opportunities were found", one gives "1 opportunity was found"
                ' and none give "0 opportunities were found".
                Me.myErrorMessage = CStr(Me.Opportunities.Count) + " opportunities were found"
                If Me.Opportunities.Count = 1 Then
                    Me.myErrorMessage = "1 opportunity was found"
                End If
            End If
        Catch mySecondException As Exception
            Me.myError = True
            Me.myErrorMessage = mySecondException.Message
        End Try

        System.GC.Collect()
    End Sub
    ''' <summary>
    ''' Remaps an older column layout: D1 goes to field 1, D4 to field 2, D2 and D3 join into field
    ''' 3, D7 becomes the journal, and D5, D6, D8 to D13, D15 to D18 and D20 keep their numbers; D14
    ''' and D19 and the analysis, watch and state columns are not read.
    ''' </summary>
    Private Sub Packv4Data(ByVal myTmpOpp As Opportunity, ByVal myDataRow As datasetPipeline.SORow)
        Try
            myTmpOpp.Data(1) = CStr(myDataRow.Item("D1"))
            Dim Contact As String = ""
            Dim myDelim As String = ""
            ' The ", " separator is added only when D2 has text, so "Buyer" and "Finance" become
            ' "Buyer, Finance" while an empty D2 with "Finance" gives "Finance".
            If myDataRow.D2.Length > 0 Then
                Contact = myDataRow.D2
                myDelim = ", "
            End If
            If myDataRow.D3.Length > 0 Then
                Contact += myDelim + myDataRow.D3
            End If
            myTmpOpp.Data(3) = Contact ' D2, D3 => D3, Contact

            myTmpOpp.Data(2) = CStr(myDataRow.Item("D4")) ' D4 => D2, Cmpany
            myTmpOpp.Data(5) = CStr(myDataRow.Item("D5")) ' D5 => D5, Phone
            myTmpOpp.Data(6) = CStr(myDataRow.Item("D6")) ' D6 => D6, TitleRole
            myTmpOpp.Journal = CStr(myDataRow.Item("D7"))
            myTmpOpp.Data(8) = CStr(myDataRow.Item("D8"))
            myTmpOpp.Data(9) = CStr(myDataRow.Item("D9"))
            myTmpOpp.Data(10) = CStr(myDataRow.Item("D10"))
            myTmpOpp.Data(11) = CStr(myDataRow.Item("D11"))
            myTmpOpp.Data(12) = CStr(myDataRow.Item("D12"))
            myTmpOpp.Data(13) = CStr(myDataRow.Item("D13"))
            myTmpOpp.Data(15) = CStr(myDataRow.Item("D15"))
            myTmpOpp.Data(16) = CStr(myDataRow.Item("D16"))
            myTmpOpp.Data(17) = CStr(myDataRow.Item("D17"))
            myTmpOpp.Data(18) = CStr(myDataRow.Item("D18"))
            myTmpOpp.Data(20) = CStr(myDataRow.Item("D20"))

        Catch myException As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reads the current layout one to one for D1 to D20; optional columns are read only when they
    ''' are not null, and any exception silently ends the copy, leaving the remaining fields at the
    ''' new opportunity's defaults.
    ''' </summary>
    Private Sub PackData(ByVal mytmpopp As Opportunity, ByVal myDataRow As datasetPipeline.SORow)
        Try
            mytmpopp.Data(1) = CStr(myDataRow.Item("D1"))
            mytmpopp.Data(2) = CStr(myDataRow.Item("D2"))
            mytmpopp.Data(3) = CStr(myDataRow.Item("D3"))
            mytmpopp.Data(4) = CStr(myDataRow.Item("D4"))
            mytmpopp.Data(5) = CStr(myDataRow.Item("D5"))
            mytmpopp.Data(6) = CStr(myDataRow.Item("D6"))
            mytmpopp.Data(7) = CStr(myDataRow.Item("D7"))
            mytmpopp.Data(8) = CStr(myDataRow.Item("D8"))
            mytmpopp.Data(9) = CStr(myDataRow.Item("D9"))
            mytmpopp.Data(10) = CStr(myDataRow.Item("D10"))
            mytmpopp.Data(11) = CStr(myDataRow.Item("D11"))
            mytmpopp.Data(12) = CStr(myDataRow.Item("D12"))
            mytmpopp.Data(13) = CStr(myDataRow.Item("D13"))
            mytmpopp.Data(14) = CStr(myDataRow.Item("D14"))
            mytmpopp.Data(15) = CStr(myDataRow.Item("D15"))
            mytmpopp.Data(16) = CStr(myDataRow.Item("D16"))
            mytmpopp.Data(17) = CStr(myDataRow.Item("D17"))
            mytmpopp.Data(18) = CStr(myDataRow.Item("D18"))
            mytmpopp.Data(19) = CStr(myDataRow.Item("D19"))
            mytmpopp.Data(20) = CStr(myDataRow.Item("D20"))
            If myDataRow.IsA1Null = False Then
                mytmpopp.AnalysisFromString(myDataRow.A1, mytmpopp.AnalysisItem)
            End If
            If myDataRow.IsA2Null = False Then
                mytmpopp.AnalysisFromString(myDataRow.A2, mytmpopp.AnalysisCompetitiveItem)
            End If
            If myDataRow.IsWatchNull = False Then
                mytmpopp.Watch = CBool(myDataRow.Item("Watch"))
            End If

            If myDataRow.IsStateNull = False Then
                Dim myStr As String = myDataRow.State
                ' The stored enum name is turned back into a state by globalStateFromString, the
                ' reverse of pipeline2DataSet writing State.ToString.
                mytmpopp.State = globalStateFromString(myStr)
            End If

            If myDataRow.IsJournalNull = False Then
                mytmpopp.Journal = myDataRow.Journal
            End If
            If myDataRow.IsJournal1Null = False Then
                mytmpopp.Journal1 = myDataRow.Journal1
            End If
            If myDataRow.IsJournal2Null = False Then
                mytmpopp.Journal2 = myDataRow.Journal2
            End If
        Catch thrownException As Exception

        End Try
    End Sub
#End Region

End Class
