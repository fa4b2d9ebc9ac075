Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class GridForm
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Record ID given to the constructor; the load handler puts it into both queries it runs.
    ''' </summary>
    Dim Kayit_ID As String
    Sub New(ByVal _ID As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Kayit_ID = _ID
    End Sub

    Private Sub Multi_Grid_Formu_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim dt As DataTable
        Dim HFT As String
        Dim Message As String
        dt = TableHolder.Table
        Message = ""
        dt = Program.LoadDataTable("" & Kayit_ID & "")
        ' Only the first cell of the first row is read, so an empty result table throws here.
        HFT = dt.Rows(0)(0).ToString()
        Select Case HFT
            Case ""
                Message = ""
            Case ""
                Message = ""
            Case ""
                Message = ""
        End Select
        Dim s() As String
        ReDim s(4)
        s(0) = ""
        s(1) = Message
        s(2) = ""
        s(3) = Kayit_ID
        s(4) = ""
        ' The five parts are joined in order, so Message sits before Kayit_ID in the second query.
        dt = Program.LoadDataTable(String.Concat(s))
        Grid.DataSource = dt
    End Sub
End Class
