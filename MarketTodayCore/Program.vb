Module Program
    ' The form whose class name is the first argument; UpdateCompanyData when there is none.
    <STAThread()> Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Application.Run(CallByName(My.Forms, If(args.Length > 0, args(0), "UpdateCompanyData"), CallType.Get))
    End Sub
End Module
