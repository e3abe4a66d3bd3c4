Partial Class DealList

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Listview As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Listview = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'Listview
        '
        Me.Listview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Listview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listview.Location = New System.Drawing.Point(0, 0)
        Me.Listview.Name = "Listview"
        Me.Listview.Size = New System.Drawing.Size(368, 150)
        Me.Listview.TabIndex = 0
        Me.Listview.View = System.Windows.Forms.View.Details
        '
        'DealList
        '
        Me.Controls.Add(Me.Listview)
        Me.Name = "DealList"
        Me.Size = New System.Drawing.Size(368, 150)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
