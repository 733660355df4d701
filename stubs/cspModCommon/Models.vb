' Replacement for the maker's library cspModels, written from its callers in lannoLia: row models that Dapper fills.
' Columns are mapped by name without their table prefix (ntpr_breakfast1 -> Breakfast1), see DapperMapper.
Namespace cspModels.Cs2002
    Public Class Nstpr
            Public Property Auto As Long
            Public Property Chart As String = ""
            Public Property Ymd As String = ""
            Public Property ArtificialKeep As String = ""
            Public Property ArtificialOut As String = ""
            <ComponentModel.DataAnnotations.Schema.Column("ntpr_breakfirst1")>
            Public Property Breakfast1 As String = ""
            <ComponentModel.DataAnnotations.Schema.Column("ntpr_breakfirst2")>
            Public Property Breakfast2 As String = ""
            <ComponentModel.DataAnnotations.Schema.Column("ntpr_breakfirst3")>
            Public Property Breakfast3 As String = ""
            Public Property CPREnd As String = ""
            Public Property CPRStart As String = ""
            Public Property Cintubation1 As String = ""
            Public Property Dinner1 As String = ""
            Public Property Dinner2 As String = ""
            Public Property Dinner3 As String = ""
            Public Property Drainage1 As String = ""
            Public Property Drainage2 As String = ""
            Public Property Drainage3 As String = ""
            Public Property Ekgend As String = ""
            Public Property Ekgspo2 As String = ""
            Public Property Ekgstart As String = ""
            Public Property Erorder1 As String = ""
            Public Property Erorder2 As String = ""
            Public Property Erorder3 As String = ""
            Public Property Erorder4 As String = ""
            Public Property Fluid1 As String = ""
            Public Property Fluid2 As String = ""
            Public Property Fluid3 As String = ""
            Public Property Foley1 As String = ""
            Public Property Glucose1 As String = ""
            Public Property Glucose2 As String = ""
            Public Property Glucose3 As String = ""
            Public Property Glucose4 As String = ""
            Public Property GlucoseTime1 As String = ""
            Public Property GlucoseTime2 As String = ""
            Public Property GlucoseTime3 As String = ""
            Public Property GlucoseTime4 As String = ""
            Public Property Insulin1 As String = ""
            Public Property Insulin2 As String = ""
            Public Property Insulin3 As String = ""
            Public Property Insulin4 As String = ""
            Public Property InsulinTime1 As String = ""
            Public Property InsulinTime2 As String = ""
            Public Property InsulinTime3 As String = ""
            Public Property InsulinTime4 As String = ""
            Public Property Lintubation1 As String = ""
            Public Property Lunch1 As String = ""
            Public Property Lunch2 As String = ""
            Public Property Lunch3 As String = ""
            Public Property Mixed1 As String = ""
            Public Property Mixed2 As String = ""
            Public Property Mixed3 As String = ""
            Public Property Ninsulin1 As String = ""
            Public Property Ninsulin2 As String = ""
            Public Property Ninsulin3 As String = ""
            Public Property Ninsulin4 As String = ""
            Public Property Oral1 As String = ""
            Public Property Oral2 As String = ""
            Public Property Oral3 As String = ""
            Public Property Oxygen As String = ""
            Public Property OxygenKeep As String = ""
            Public Property OxygenOut As String = ""
            Public Property Parenteral1 As String = ""
            Public Property Parenteral2 As String = ""
            Public Property Parenteral3 As String = ""
            Public Property Stool1 As String = ""
            Public Property Stool2 As String = ""
            Public Property Stool3 As String = ""
            Public Property Stooltimes1 As String = ""
            Public Property Stooltimes2 As String = ""
            Public Property Stooltimes3 As String = ""
            Public Property Tintubation As String = ""
            Public Property TotalIntake1 As String = ""
            Public Property TotalOutput1 As String = ""
            Public Property Tube1 As String = ""
            Public Property Tube2 As String = ""
            Public Property Tube3 As String = ""
            Public Property Tubefeeding1 As String = ""
            Public Property Tubefeeding2 As String = ""
            Public Property Tubefeeding3 As String = ""
            Public Property Urine1 As String = ""
            Public Property Urine2 As String = ""
            Public Property Urine3 As String = ""
    End Class
    Public Class Gd
            Public Property Auto As Long
            Public Property Chart As String = ""
            Public Property Bscode As String = ""
            Public Property Suname As String = ""
            Public Property Sex As String = ""
            Public Property Nai As String = ""
            Public Property Ymd As String = ""
            Public Property Jinchal As String = ""
    End Class
    Public Class Ch
            Public Property Auto As Long
            Public Property Gdauto As Long
            Public Property Chart As String = ""
            Public Property YsCode As String = ""
            Public Property Myung As String = ""
            Public Property Ilto As Double
            Public Property Haesu As Double
            Public Property ChongTo As Double
            Public Property Yongbup As String = ""
            Public Property Ymd As String = ""
            Public Property Outage As String = ""
            Public Property Gubun As String = ""
    End Class
    Public Class Dd
            Public Property Auto As Long
            Public Property Dup As Integer
            Public Property Code As String = ""
            Public Property Myung As String = ""
            Public Property Ymd As String = ""
            Public Property Gyobu As String = ""
            Public Property Chongto As Double
            Public Property Ilto As Double
            Public Property Haesu As Double
            Public Property Yongbup As String = ""
            Public Property Gupyeo As String = ""
            Public Property Yewe As String = ""
            Public Property Jinchal As String = ""
    End Class
    Public Class Printstatus
            Public Property Auto As Long
            Public Property Chk As String = ""
            Public Property Ymd As String = ""
            Public Property JyAuto As Long
            Public Property BuCode As String = ""
            Public Property InUser As String = ""
            Public Property InDate As String = ""
            Public Property UpUser As String = ""
            Public Property UpDate As String = ""
    End Class
End Namespace

Namespace cspModels.Jinryo
    Public Class Jr
            Public Property Auto As Long
            Public Property Saup As String = ""
            Public Property Chart As String = ""
            Public Property Suname As String = ""
            Public Property Ymd As String = ""
            Public Property Ibymd As String = ""
            Public Property Sex As String = ""
            Public Property Age As String = ""
            Public Property Pulv As String = ""
            Public Property Yuhyung As String = ""
            Public Property Jinchal As String = ""
            Public Property Weibgu As String = ""
    End Class
    Public Class Jy
            Public Property Auto As Long
            Public Property Jrauto As Long
            Public Property Ilto As Double
            Public Property Haesu As Double
            Public Property Chongto As Double
            Public Property Bilto As Double
            Public Property Dup As Integer
            Public Property Saup As String = ""
            Public Property Chart As String = ""
            Public Property Ymd As String = ""
            Public Property Yuhyung As String = ""
            Public Property Jinchal As String = ""
            Public Property Yscode As String = ""
            Public Property Myung As String = ""
            Public Property Hcode As String = ""
            Public Property Mcode As String = ""
            Public Property Wecode As String = ""
            Public Property Yongbup As String = ""
            Public Property Chamgo As String = ""
            Public Property Bs As String = ""
            Public Property Dc As String = ""
            Public Property Dcdate As String = ""
            Public Property Dcuser As String = ""
            Public Property Jgubun As String = ""
            Public Property Orderday As String = ""
            Public Property Ordernumber As String = ""
            Public Property Notpulv As String = ""
            Public Property Etc5 As String = ""
            Public Property Etc11 As String = ""
            Public Property Etc25 As String = ""
            Public Property Etc30 As String = ""
            Public Property Gu As String = ""
    End Class
    Public Class JyReduce
            Public Property Auto As Long
            Public Property Jyauto As Long
            Public Property Jrauto As Long
            Public Property Ilto As Double
            Public Property Haesu As Double
            Public Property OIlto As Double
            Public Property OHaesu As Double
            Public Property Yongbup As String = ""
            Public Property OYongbup As String = ""
            Public Property Ymd As String = ""
    End Class
End Namespace

Namespace cspModels
    Public Class VsModel
            Public Property Auto As Long
            Public Property Chart As String = ""
            Public Property Ymd As String = ""
            Public Property Time As String = ""
            Public Property Glucose As String = ""
            Public Property Username As String = ""
    End Class
End Namespace
