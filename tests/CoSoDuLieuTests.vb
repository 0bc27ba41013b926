''' <summary>
''' Checks the shared data helpers against the folder that Chay lays out: code lookups with htracuu,
''' the failure when a data file is absent, loading rules with Dsquitac, reading a table's fields
''' with dstruong, and tbaocao clearing the report figures when tonghop has no rows.
''' </summary>
Public Class CoSoDuLieuTests

    <Fact>
    Public Sub TraCuuTimTenVaTraRongKhiKhongCo()
        Chay(Sub()
                 ' A code found in the table gives its name; an unknown code gives an empty string
                 ' instead of an error.
                 Assert.Equal("VKSND thành phố Phủ Lý", htracuu("3501", _fchung, "dv", " 1=1"))
                 Assert.Equal("Trộm cắp tài sản", htracuu("173", _fchung, "dl", " 1=1"))
                 Assert.Equal("", htracuu("999", _fchung, "dv", " 1=1"))
             End Sub)
    End Sub

    <Fact>
    Public Sub MoTepKhongCoThiLoiVaKhongTaoTep()
        Chay(Sub()
                 ' _sdriver is prefixed to a path. Opening a missing file must throw, name the
                 ' file in the message and leave no new file behind.
                 Dim ex = Assert.ThrowsAny(Of Exception)(Sub() htracuu("35", _sdriver + "Data Source=C:\tkh19\khongco.mdb", "dv", " 1=1"))
                 Assert.Contains("khongco.mdb", ex.Message)
                 Assert.False(File.Exists("C:\tkh19\khongco.mdb"))
             End Sub)
    End Sub

    <Fact>
    Public Sub DsquitacNapCacQuyTac()
        Chay(Sub()
                 ' The test reads _mqt and _mdqt at positions 1 and 2, so the rules are expected
                 ' from position 1 on.
                 Dsquitac(_fchung, "quitacCT")
                 Assert.Equal(3, _slqt)
                 Assert.Equal("D6 > D2", _mqt(1))
                 Assert.Equal("Huỷ bỏ quyết định tạm giữ nhiều hơn số bị tạm giữ", _mdqt(2))
             End Sub)
    End Sub

    <Fact>
    Public Sub DstruongBoIdVaDv()
        Chay(Sub()
                 Khoidong()
                 ' The program's own OleDb stand-in; System.Data has a class of the same name.
                 Dim cn As Object = Activator.CreateInstance(GetType(Module1).Assembly.GetType("System.Data.OleDb.OleDbConnection"), _fdata)
                 cn.Open()
                 dstruong(cn, "nv05")
                 cn.Close()
                 ' The id and dv columns are left out, so ten names remain. They are stored from
                 ' position 1 of _mtruong, which is why Skip(1) is used.
                 Assert.Equal(10, _sltruong)
                 Assert.Equal({"dl", "solenh", "ngaylenh", "coquanlenh", "hoten", "sophechuan", "ngayphechuan", "coquanphechuan", "lydo", "giahanlan"}, _mtruong.Skip(1).Take(10))
             End Sub)
    End Sub

    <Fact>
    Public Sub TbaocaoGhiKhongKhiBangRong()
        Chay(Sub()
                 Khoidong()
                 ' Setting solieu to 5 first means the zero read afterwards can only come from
                 ' tbaocao. _sltruong = 42 matches the D1..D42 figure columns.
                 Ghi(Chung, "update nenCT set solieu=5")
                 _bang = "tonghop"
                 _sltruong = 42
                 tbaocao()
                 ' SQLite returns the sum as a Long, hence 0L.
                 Assert.Equal(0L, Doc(Chung, "select sum(solieu) from nenCT").Rows(0)(0))
             End Sub)
    End Sub
End Class
