''' <summary>
''' Stores the command-line file names and index 0 as shared state, runs the main window, and
''' F4_Start opens the house information window.
''' </summary>
Module Module1

    ''''' 家屋データファイル（コマンドラインで指定）と表示する家屋の番号
    Public HdataFileName() As String
    Public IndNum1 As Integer

    Public Sub Main(ByVal args() As String)
        HdataFileName = args
        IndNum1 = 0

        Application.EnableVisualStyles()
        Application.Run(New 戸別調査データFrm)
    End Sub

    ''''' 家屋情報の表示
    Public Sub F4_Start()
        Dim frm As New 家屋情報Frm
        frm.Show()
    End Sub

End Module
