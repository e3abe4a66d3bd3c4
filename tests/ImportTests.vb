''' <summary>
''' Import of a text file (File > Import/Export > Import), as Pipeline_Import runs it after its file dialog.
''' </summary>
<Collection("Program")>
Public Class ImportTests

    <Fact>
    Public Sub An_imported_csv_file_opens_as_a_pipeline()
        Dim file As String = TempFile(".csv")
        ' The import keeps its log of unread lines on the desktop.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        IO.File.WriteAllLines(file, New String() {"Name,Company", "Acme deal,Acme", "Globex deal,Globex"})
        Run(Sub()
                Dim import As New formImport
                import.MdiParent = Main
                import.Preview_TextFile_In_DataGrid(file)
                import.Show()
                import.btnContinue.RaiseClick()
                Dim w As formPipeline = Main.ActivePipelineWindow
                Assert.True(w.Pipeline.Opportunities.Count >= 2, w.Pipeline.Opportunities.Count.ToString)
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

End Class
