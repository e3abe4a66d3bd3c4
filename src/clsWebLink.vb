' A dialog for entering a link, made of a description and either a website address or a file name.
' Toggling the website radio button refills the description choices and relabels the text box and
' action button. The action button then either opens the address through common.globalWebsite or
' picks a file with an open-file dialog. Save checks both fields and closes with OK, after which
' the entered values can be read through Link_Retrieve or Description_and_Link.
Imports DevComponents.DotNetBar

Public Class clsWebLink

    ''' <summary>
    ''' Joins the description and location with a pipe, leaving either side empty when its control
    ''' is blank; for example a description of "Map" with no URL gives "Map|".
    ''' </summary>
    Public ReadOnly Property Description_and_Link() As String
        Get
            Dim strDescription, strLink As String
            strDescription = ""
            strLink = ""

            If Me.cbo_Description.Text.Length > 0 Then
                strDescription = Me.cbo_Description.Text
            End If

            If Me.txt_URL.TextLength > 0 Then
                strLink = Me.txt_URL.Text
            End If

            Return strDescription & "|" & strLink

        End Get
    End Property

    ''' <summary>
    ''' Builds a cls_Link from the current control text. Is_URL follows the website radio button, so
    ''' when it is unchecked the location is treated as a file name. The result is returned as
    ''' Object, so callers must cast it.
    ''' </summary>
    Public Function Link_Retrieve() As Object

        Dim objLnk As New cls_Link

        objLnk.Description = Me.cbo_Description.Text
        objLnk.Location = Me.txt_URL.Text
        objLnk.Is_URL = Me.rdo_Website.Checked

        Return objLnk

    End Function

    Private Sub _Link_Type_Style(ByVal Is_URL As Boolean)

        ' Clearing first keeps repeated switching between link types from piling up duplicate
        ' entries.
        Me.cbo_Description.Items.Clear()

        If Is_URL = True Then

            Me.cbo_Description.Items.Add("Personal Website")
            Me.cbo_Description.Items.Add("Homepage")
            Me.cbo_Description.Items.Add("Company Financial Information")
            Me.cbo_Description.Items.Add("Company Profile")
            Me.cbo_Description.Items.Add("Company Key Executives")
            Me.cbo_Description.Items.Add("SEC Information")
            Me.cbo_Description.Items.Add("Support")
            Me.cbo_Description.Items.Add("Order Information")
            Me.cbo_Description.Items.Add("Map")
            Me.cbo_Description.Items.Add("LinkedIn")
            Me.cbo_Description.Items.Add("ZoomInfo")
            Me.cbo_Description.Items.Add("Yahoo People")

            Me.btn_Test.Text = "Test"
            Me.lbl_URL.Text = "Website/URL Address"
            Me.lbl_URL_Description.Text = "e.g. www.yourcompany.example"

        Else

            Me.cbo_Description.Items.Add("Document")
            Me.cbo_Description.Items.Add("Spreadsheet")
            Me.cbo_Description.Items.Add("Proposal")
            Me.cbo_Description.Items.Add("Quotation")
            Me.cbo_Description.Items.Add("Letter")
            Me.cbo_Description.Items.Add("Brochure")

            Me.btn_Test.Text = "Browse"
            Me.lbl_URL.Text = "File Name"
            Me.lbl_URL_Description.Text = "e.g. C:\Documents and Settings\User\My Documents\Example.doc"

        End If

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The same button tests a website in website mode and browses for a file otherwise, as set by
    ''' _Link_Type_Style.
    ''' </summary>
    Private Sub btn_Test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Test.Click

        If Me.rdo_Website.Checked Then

            Me.Cursor = Cursors.AppStarting

            ' An empty address shows an error on the text box and restores the cursor before
            ' leaving, so no blank address is opened.
            If Me.txt_URL.TextLength = 0 Then

                If Me.rdo_Website.Checked = True Then
                    Me.mr_error.SetError(Me.txt_URL, "A website address must be entered")
                Else
                    Me.mr_error.SetError(Me.txt_URL, "A file name must be entered")
                End If

                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            common.globalWebsite(Me.txt_URL.Text)

            Me.Cursor = Cursors.Default

        Else

            Dim f As OpenFileDialog
            f = New OpenFileDialog

            f.Title = "O p e n  F i l e..."
            ' Cancelling disposes the dialog and leaves the existing text unchanged.
            If f.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                f.Dispose()
                Exit Sub
            End If

            Me.txt_URL.Text = f.FileName
            f.Dispose()
            f = Nothing


        End If

    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck, so the list and labels follow the radio button's current
    ''' state.
    ''' </summary>
    Private Sub rdo_Website_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Website.CheckedChanged

        If Me.rdo_Website.Checked Then
            Me._Link_Type_Style(True)
        Else
            Me._Link_Type_Style(False)
        End If

    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        ' Earlier errors are cleared first so only current problems show. Both fields are checked
        ' before exiting, so both errors can appear at once.
        Me.mr_error.SetError(Me.txt_URL, "")
        Me.mr_error.SetError(Me.cbo_Description, "")

        If Me.txt_URL.TextLength = 0 Then
            Me.mr_error.SetError(Me.txt_URL, "A website address must be entered")
        End If

        If Me.cbo_Description.Text.Length = 0 Then
            Me.mr_error.SetError(Me.cbo_Description, "A description is required")
        End If

        If Me.txt_URL.TextLength = 0 Or Me.cbo_Description.Text.Length = 0 Then
            Exit Sub
        End If

        ' Setting DialogResult to OK signals a successful save to a modal caller before the form
        ' closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        Exit Sub

    End Sub

End Class
