''' <summary>
''' Unit lookup for khaithac: the unit codes in table _bang of the week's file, with their names
''' from chung's dv. The chosen code comes back in _xgiatri.
''' </summary>
Public Class tracuu

    Protected Overrides Function nguon() As String
        Return _fdata
    End Function

    Protected Overrides Function cauhoi() As String
        Return "select distinct h.dv as ma,dv.noidung from [" + tenbang() + "] h left join [" + _thumuc + "chung\chung.mdb].[dv] on h.dv=dv.ma order by h.dv"
    End Function

    Protected Overridable Function tenbang() As String
        Return _bang
    End Function
End Class
