' Keeps application settings as key/value rows in a typed dataset and stores them as XML in the
' per-user, per-domain isolated storage. Each Category and Key pair is joined into one combined
' key, so the dataset holds a flat list of rows. Every read and write first calls EnsureLoaded,
' which loads the file once on first use. After that, changes live only in memory until
' SaveSettingsToFile writes the whole dataset back. The typed GetSetting and SaveSetting overloads
' convert through strings; a failed conversion falls back to the caller's default, and file
' failures are reported through ErrorMessage.
Option Explicit On 

Imports System.IO
Imports System.IO.IsolatedStorage

Public Class CSettings

    ''' <summary>
    ''' Load_SettingsFromFile replaces this instance with a new one, so a reference to the dataset
    ''' taken before a load does not see the rows loaded after it.
    ''' </summary>
    Friend ds As dataSetRegistry = New dataSetRegistry
    Friend AlternatePath As String
    Private isLoaded As Boolean
    Friend DefaultFileName As String
    ''' <summary>
    ''' Only load and save failures set this text, and a later success does not clear it, so check
    ''' the Boolean result before reading it.
    ''' </summary>
    Friend ErrorMessage As String

    ''' <summary>
    ''' For example, Category "Window" and Key "Top" give the row key "Window^Top".
    ''' </summary>
    Private Function _Combined_Key(ByVal Category As String, ByVal Key As String) As String
        Return Category & "^" & Key
    End Function

    Friend Sub New()
        ' This is the file name inside isolated storage that is used whenever a caller passes an
        ' empty FileName.
        DefaultFileName = "sos.dtt"
        isLoaded = False
        ErrorMessage = ""
        ds = New dataSetRegistry
    End Sub

    Friend Sub New(ByVal UseAppName As Boolean)
        Me.New()
    End Sub

    ''' <summary>
    ''' Reads the stored settings once, before the first one is read or written.
    ''' </summary>
    Private Sub EnsureLoaded()
        If Not isLoaded Then Load_SettingsFromFile()
        ' The flag is set even when the load failed, so a failure is not retried and later reads
        ' see an empty or partial dataset.
        isLoaded = True
    End Sub

    Friend Function File_Exists(ByVal FileName As String) As Boolean
        Return System.IO.File.Exists(FileName)
    End Function

    ''' <summary>
    ''' A missing file is not an error: it leaves an empty dataset and returns True. Calling this
    ''' directly does not set isLoaded, so the first GetSetting or SaveSetting after it loads the
    ''' file again.
    ''' </summary>
    Friend Function Load_SettingsFromFile(Optional ByVal FileName As String = "") As Boolean
        Dim userStoreDomainISF As IsolatedStorageFile
        Dim isfs As IsolatedStorageFileStream
        Dim sr As System.IO.StreamReader
        Dim success As Boolean = True

        If FileName = "" Then
            FileName = DefaultFileName
        End If

        'Instance of the isf
        userStoreDomainISF = IsolatedStorageFile.GetUserStoreForDomain

        ' The old rows are dropped before reading, so a read that fails part way leaves only what
        ' was parsed.
        ds = Nothing
        ds = New dataSetRegistry()

        'If the file exists then load it, otherwise use an empty one
        Try
            ' GetFileNames treats the name as a search pattern, and a nonzero count of matches
            ' converts to True.
            If userStoreDomainISF.GetFileNames(FileName).GetLength(0) Then
                isfs = New IsolatedStorageFileStream(FileName, FileMode.Open, userStoreDomainISF)

                Try
                    sr = New StreamReader(isfs)
                    ds.ReadXml(sr)
                    success = True
                Catch ex As Exception
                    success = False
                    ErrorMessage = "There is a problem reading the options file on your system. The file is located at \Documents and Settings\userid\Local Settings\Application Data\IsolatedStorage where userid is your Windows user name." & vbNewLine & "Error: " & ex.Message
                Finally
                    ' Closing the reader also closes the isolated storage stream underneath it.
                    sr.Close()
                    sr = Nothing
                End Try

            End If
        Catch ex As Exception
            success = False
            ErrorMessage = "There is a problem reading the options file on your system. The file is located at \Documents and Settings\userid\Local Settings\Application Data\IsolatedStorage where userid is your Windows user name." & vbNewLine & "Error: " & ex.Message
        End Try

        Return success
    End Function

    ''' <summary>
    ''' Writes the whole dataset as XML, replacing any earlier file, and returns False with
    ''' ErrorMessage set when the delete or the write throws.
    ''' </summary>
    Friend Function SaveSettingsToFile(Optional ByVal FileName As String = "") As Boolean
        Dim userStoreDomainISF As IsolatedStorageFile
        Dim isfs As IsolatedStorageFileStream
        Dim sw As System.IO.StreamWriter
        Dim success As Boolean = False

        If FileName = "" Then
            FileName = DefaultFileName
        End If

        userStoreDomainISF = IsolatedStorageFile.GetUserStoreForDomain

        Try
            If userStoreDomainISF.GetFileNames(FileName).GetLength(0) Then
                userStoreDomainISF.DeleteFile(FileName)
            End If
        Catch ex As Exception
            ErrorMessage = "There is a problem removing the options file from your system. The file is located at \Documents and Settings\userid\Local Settings\Application Data\IsolatedStorage where userid is your Windows user name." & vbNewLine & "Error: " & ex.Message
            Return False
        End Try

        Try
            isfs = New IsolatedStorageFileStream(FileName, FileMode.Create, userStoreDomainISF)
            sw = New StreamWriter(isfs)
            ds.WriteXml(sw)
            success = True
        Catch ex As Exception
            ErrorMessage = "There is a problem writing the options file to your system. The file is located at \Documents and Settings\userid\Local Settings\Application Data\IsolatedStorage where userid is your Windows user name." & vbNewLine & "Error: " & ex.Message
            success = False
        Finally
            ' Closing the writer flushes the buffered XML and closes the stream; without it the
            ' file can stay empty or cut short.
            If Not IsNothing(sw) Then sw.Close()
        End Try

        Return success
    End Function

    ''' <summary>
    ''' A missing key and a stored empty string both return DefaultValue; for example, with
    ''' "Window^Title" stored as "" and a default of "Main", the result is "Main".
    ''' </summary>
    Friend Function GetSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal DefaultValue As String) As String
        Dim tempstring As String
        Dim retstring As String

        retstring = DefaultValue
        tempstring = _GetSetting_String(Category, Key)
        If tempstring <> "" Then retstring = tempstring
        Return retstring
    End Function
    Friend Function GetSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Boolean) As Boolean
        Dim tempstring As String
        Dim retstring As Boolean

        retstring = DefaultValue
        tempstring = _GetSetting_String(Category, Key)
        If tempstring <> "" Then
            Try
                ' Boolean.Parse accepts "True" or "false" in any case, which matches the text the
                ' Boolean SaveSetting writes; any other text falls back to the default.
                retstring = Boolean.Parse(tempstring)
            Catch ex As Exception
                retstring = DefaultValue
            End Try
        End If
        Return retstring
    End Function
    Friend Function GetSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Integer) As Integer
        Dim tempstring As String
        Dim retstring As Integer

        retstring = DefaultValue
        tempstring = _GetSetting_String(Category, Key)
        If tempstring <> "" Then
            Try
                ' CInt parses with the current culture and rounds half to even, so "2.5" gives 2
                ' and "3.5" gives 4, while "abc" throws and the default is used.
                retstring = CInt(tempstring)
            Catch ex As Exception
                retstring = DefaultValue
            End Try
        End If
        Return retstring
    End Function
    Friend Function GetSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Decimal) As Decimal
        Dim tempstring As String
        Dim retstring As Decimal

        retstring = DefaultValue
        tempstring = _GetSetting_String(Category, Key)
        If tempstring <> "" Then
            Try
                ' CDec parses with the current culture, as does the ToString used in SaveSetting,
                ' so a value such as 1.5 saved as "1,5" under one culture may fail or change under
                ' another.
                retstring = CDec(tempstring)
            Catch ex As Exception
                retstring = DefaultValue
            End Try
        End If
        Return retstring
    End Function
    Friend Function GetSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Double) As Double
        Dim tempstring As String
        Dim retstring As Double

        retstring = DefaultValue
        tempstring = _GetSetting_String(Category, Key)
        If tempstring <> "" Then
            Try
                ' The same culture rule applies here as for CDec: the text must be parsed under
                ' the culture it was saved with.
                retstring = CDbl(tempstring)
            Catch ex As Exception
                retstring = DefaultValue
            End Try
        End If
        Return retstring
    End Function

    ''' <summary>
    ''' Scans the rows in order and returns the value of the first row whose key matches. A null
    ''' Value gives "", which the GetSetting overloads treat the same as a missing key.
    ''' </summary>
    Private Function _GetSetting_String(ByVal Category As String, ByVal Key As String) As String
        Dim s As dataSetRegistry.SettingsRow
        Dim tempstring As String
        Dim retstring As String

        retstring = ""
        EnsureLoaded()
        If Not IsNothing(ds) Then

            tempstring = _Combined_Key(Category, Key)

            For Each s In ds.Settings.Rows
                If Not s.IsKeyNull Then
                    If s.Key = tempstring Then
                        If Not s.IsValueNull Then
                            Return s.Value
                        Else
                            Return ""
                        End If
                    End If
                End If
            Next

        End If
        Return retstring
    End Function

    ''' <summary>
    ''' Updates the row of the key, or adds one when there is none; any exception is swallowed
    ''' without touching ErrorMessage, so callers get no sign that the value was not stored.
    ''' </summary>
    Friend Sub SaveSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal Value As String)
        Try
            Dim newSetting As dataSetRegistry.SettingsRow

            EnsureLoaded()
            For Each newSetting In ds.Settings.Rows
                ' The combined key is built the same way as in _GetSetting_String, so a later
                ' GetSetting with the same Category and Key finds this row.
                If Not newSetting.IsKeyNull AndAlso newSetting.Key = _Combined_Key(Category, Key) Then
                    newSetting.Value = Value
                    Exit Sub
                End If
            Next
            newSetting = ds.Settings.NewSettingsRow
            newSetting.Key = _Combined_Key(Category, Key)
            newSetting.Value = Value
            ' The new row exists only in memory until SaveSettingsToFile is called.
            ds.Settings.AddSettingsRow(newSetting)
        Catch ex As Exception
            ' do nofin
        End Try
    End Sub

    Friend Sub SaveSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal Value As Boolean)
        ' Boolean.ToString writes "True" or "False", which the Boolean GetSetting parses back.
        SaveSetting(AppName, Category, Key, Value.ToString)
    End Sub

    Friend Sub SaveSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal Value As Integer)
        SaveSetting(AppName, Category, Key, Value.ToString)
    End Sub

    Friend Sub SaveSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal Value As Decimal)
        ' ToString uses the current culture, matching the CDec parse in the Decimal GetSetting.
        SaveSetting(AppName, Category, Key, Value.ToString)
    End Sub

    Friend Sub SaveSetting(ByVal AppName As String, ByVal Category As String, ByVal Key As String, ByVal Value As Double)
        SaveSetting(AppName, Category, Key, Value.ToString)
    End Sub

End Class
