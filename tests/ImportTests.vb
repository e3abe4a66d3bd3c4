Imports System.Reflection

''' <summary>
''' Import of a text file (File > Import/Export > Import): the file dialog, then the import window.
''' </summary>
<Collection("Program")>
Public Class ImportTests

    <Fact>
    Public Sub A_column_dragged_onto_a_field_fills_that_field_of_the_imported_opportunities()
        Dim file As String = TempFile(".csv")
        ' The import keeps its log of unread lines on the desktop.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        ' The last line has no line break after it.
        IO.File.WriteAllText(file, "Name,Company" & vbCrLf & "Acme deal,Acme" & vbCrLf & "Globex deal,Globex")
        Run(Sub()
                ' The file's name typed into the file dialog's box, then Open.
                Answer(Of Form)(Sub(f)
                                    For Each c As Control In f.Controls
                                        If c.GetType Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = file
                                    Next
                                    f.AcceptButton.PerformClick()
                                End Sub, "DialogForm")
                Main.btn_File_Import.RaiseClick()
                Dim import As formImport = CType(Main.ActiveMdiChild, formImport)

                ' The Company column (the second) is dragged: the mouse goes onto field 2 and its button is let go there.
                Dim field As Drawing.Rectangle = import.ListLabels.RectangleToScreen(import.ListLabels.Items(1).Bounds)
                Dim windowsForms As Assembly = GetType(Form).Assembly
                Dim message As Type = windowsForms.GetType("System.Windows.Forms.Msg")
                Dim postMessage As MethodInfo = windowsForms.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", BindingFlags.Static Or BindingFlags.NonPublic, Nothing, New Type() {GetType(IntPtr), message, GetType(IntPtr), GetType(IntPtr)}, Nothing)
                Dim ticks As Integer = 0
                Dim overField As Integer = 0
                AddHandler import.ListLabels.DragOver, Sub() overField += 1
                Dim mouse As New Timer With {.Interval = 100}
                AddHandler mouse.Tick, Sub()
                                           ticks += 1
                                           Cursor.Position = New Drawing.Point(field.Left + 20, field.Top + field.Height \ 2)
                                           ' Let go once the drag has been over the field a while (or after 5 s).
                                           If overField < 3 AndAlso ticks < 50 Then Return
                                           mouse.Dispose()
                                           postMessage.Invoke(Nothing, New Object() {import.ListLabels.Handle, [Enum].ToObject(message, &H202), IntPtr.Zero, IntPtr.Zero})
                                       End Sub
                mouse.Start()
                GetType(ListView).GetMethod("OnItemDrag", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(import.listColumns, New Object() {New ItemDragEventArgs(MouseButtons.Left, import.listColumns.Items(1))})

                ' A constant made of digits (7) is given to field 3 of every opportunity as it is.
                import.ListLabels.Items(2).Selected = True
                import.txtConstant.TextBox.Text = "7"
                import.btn_Add_Constant.RaiseClick()

                import.btnContinue.RaiseClick()
                Dim w As formPipeline = Main.ActivePipelineWindow
                Dim companies As New List(Of String)
                For Each o As Opportunity In w.Pipeline.Opportunities
                    companies.Add(o.Data(2))
                Next
                Assert.Contains("Acme", companies)
                Assert.Contains("Globex", companies)
                Assert.Equal("7", CType(w.Pipeline.Opportunities(1), Opportunity).Data(3))
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

End Class
