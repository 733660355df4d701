Namespace Controller.입퇴원간호기록지
#Region "입퇴원간호기록지 인터페이스"
''' <summary>
''' 입퇴원간호기록지 인터페이스
''' </summary>
Public Interface IIbteyNsRecord
    ''' <summary>
    ''' These properties are read-write, so a controller can set the user, date and record on the
    ''' screen.
    ''' </summary>
    Property CurrentUser As cspVarSetup.clsVarSetup.userRecord
    Property MainDate As Date
    Property CurrentRecord As Model.입퇴원간호기록지.IbteModel
    ''' <summary>
    ''' 컨트롤러 형변환 함수...(컨텍스트가 같은데 다른 컨트롤러로 변환 시)
    ''' </summary>
    ''' <param name="cont">입퇴원간호기록지 Controller</param>
    Sub SetController(cont As IbteController)
    '''<summary>리스트 화면 출력</summary>
    Sub ViewList(itList As List(Of Model.입퇴원간호기록지.IbteModel), ymd As String)

    '''<summary>화면 클리어</summary>
    Sub Clear()

    '''<summary>데이타 화면 출력</summary>
    Sub ViewData(ibte As Model.입퇴원간호기록지.IbteModel, it As cspModCommon.ItModel, ich As cspModCommon.IchModel, bsh As cspModCommon.BshModel, wj As cspModCommon.WjModel, ins As cspModCommon.InsModel)

    ''' <summary>
    ''' Returns an InsModel from the screen, the same type ViewData takes as input.
    ''' </summary>
    Function GetInsModel() As cspModCommon.InsModel
End Interface
#End Region
End Namespace
