' Test helper: resets the test database to known master data and opens the form as the program does.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestDb
    Sub Exec(ByVal sql As String, ByVal ParamArray prms() As Object)
        Using cn As New NpgsqlConnection(Configuration.ConfigurationManager.ConnectionStrings("OEUpdtSLS").ConnectionString)
            cn.Open()
            Using cmd As New NpgsqlCommand(sql, cn)
                For i = 0 To prms.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, prms(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' Customers C001 (advance 500) and C002, items I01 and I02, project Main, all rights unless told.
    Sub Reset(Optional ByVal rights As Boolean = True)
        Exec("TRUNCATE slsinvdetail, slsinvoice, customers, items, projects, userrights RESTART IDENTITY CASCADE;" &
             "INSERT INTO customers VALUES ('C001','Alpha Traders',500),('C002','Beta Stores',0);" &
             "INSERT INTO items VALUES ('I01','Widget'),('I02','Gadget'); INSERT INTO projects VALUES ('Main');" &
             "INSERT INTO userrights VALUES (@p0,'OEUpdtSLS',@p1,@p1,@p1,@p1)", Environment.UserName, rights)
    End Sub

    ' Invoice vochno n of customer C001 with two lines (net 222.30 and 50.00).
    Sub AddInvoice(ByVal n As Integer, Optional ByVal invctype As String = "COMMERCIAL")
        Exec("INSERT INTO slsinvoice (vochtype,vochno,vochdate,invctype,corrcode,prtyname,projdesc) VALUES ('SLS',@p0,'2026-12-01',@p1,'C001','Alpha Traders','Main');" &
             "INSERT INTO slsinvdetail SELECT max(tranno),1,'I01',2,100,200,10,17,32.30,222.30 FROM slsinvoice;" &
             "INSERT INTO slsinvdetail SELECT max(tranno),2,'I02',1,50,50,0,0,0,50 FROM slsinvoice", n, invctype)
    End Sub

    Function OpenForm() As OEUpdtSLS
        Dim f As New OEUpdtSLS
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module
