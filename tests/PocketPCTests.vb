''' <summary>
''' Pipelines to and from a Pocket PC: the device is a folder (DSM_POCKETPC_DIR) and ActiveSync is
''' the registry key that global_IsPocketPCSafe looks for.
''' </summary>
<Collection("Program")>
Public Class PocketPCTests

    <Fact>
    Public Sub A_pipeline_saved_to_the_device_is_listed_and_opens_again()
        Dim device As String = TempFile("")
        Directory.CreateDirectory(device)
        Environment.SetEnvironmentVariable("DSM_POCKETPC_DIR", device)
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows CE Services").Close()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("Acme deal", "Globex deal")
                AnswerMessage(DialogResult.OK)
                Main.rbtn_Pipeline_Pocket_Save.RaiseClick()
                Dim name As String = w.Pipeline.WindowName & ".xml"
                Assert.True(IO.File.Exists(Path.Combine(Path.Combine(device, "My Documents"), name)))
                w.Pipeline.Dirty = False
                w.Close()

                Dim listed As New List(Of String)
                Answer(Of formPPCDialog)(Sub(f)
                                             For Each item As ListViewItem In f.listPPCItems.Items
                                                 listed.Add(item.Text)
                                                 item.Checked = (item.Text = name)
                                             Next
                                             f.btnOpen.RaiseClick()
                                         End Sub)
                Main.rbtn_Pipeline_Pocket_Open.RaiseClick()
                Assert.Contains(name, listed)
                Dim opened As formPipeline = Main.ActivePipelineWindow
                Assert.Equal(2, opened.Pipeline.Opportunities.Count)
                opened.Pipeline.Dirty = False
                opened.Close()

                ' A checked file that has left the device before Open is pressed gets a message.
                Answer(Of formPPCDialog)(Sub(f)
                                             f.listPPCItems.FindItemWithText(name).Checked = True
                                             IO.File.Delete(Path.Combine(Path.Combine(device, "My Documents"), name))
                                             AnswerMessage(DialogResult.OK)
                                             f.btnOpen.RaiseClick()
                                             f.btnCancel.RaiseClick()
                                         End Sub)
                Main.rbtn_Pipeline_Pocket_Open.RaiseClick()
                Assert.Contains(name, LastMessage)
            End Sub)
    End Sub

End Class
