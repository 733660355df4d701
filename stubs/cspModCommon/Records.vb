' Replacement for the maker's library cspModCommon, written from its callers in lannoLia: row models of the ward tables
' (it, ich, bsh, wj, ins, jy, ch, odr, breport, patientstate) and the small Data classes that read them.
Imports System.Reflection

Namespace cspModCommon
    ' Copies a row (DataRow or IDataRecord) into the public fields/properties whose names match the columns without their prefix.
    Public Module RowFill
        Public Sub Fill(Of T)(ByRef target As T, src As Object, prefix As String)
            Dim boxed As Object = target
            If boxed Is Nothing Then boxed = Activator.CreateInstance(GetType(T)) : target = CType(boxed, T)
            Dim names As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Dim dr = TryCast(src, DataRow)
            If dr IsNot Nothing Then
                For Each c As DataColumn In dr.Table.Columns
                    names(c.ColumnName) = dr(c)
                Next
            Else
                Dim rec = DirectCast(src, IDataRecord)
                For i = 0 To rec.FieldCount - 1
                    names(rec.GetName(i)) = rec.GetValue(i)
                Next
            End If
            For Each kv In names
                Dim n = kv.Key
                If prefix <> "" AndAlso n.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then n = n.Substring(prefix.Length)
                boxed = SetMember(boxed, n, kv.Value)
            Next
            target = CType(boxed, T)
        End Sub

        ' Returns the object it set: VB copies a boxed structure passed as Object, so the box it sets is handed back.
        Private Function SetMember(o As Object, name As String, value As Object) As Object
            Const bf = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
            Dim f = o.GetType().GetField(name, bf)
            Dim p = If(f Is Nothing, o.GetType().GetProperty(name, bf), Nothing)
            If f Is Nothing AndAlso (p Is Nothing OrElse Not p.CanWrite) Then Return o
            Dim t = If(f IsNot Nothing, f.FieldType, p.PropertyType)
            Dim v As Object
            If value Is Nothing OrElse IsDBNull(value) Then
                v = If(t Is GetType(String), "", If(t.IsValueType, Activator.CreateInstance(t), Nothing))
            ElseIf t Is GetType(String) Then
                v = value.ToString()
            ElseIf t Is GetType(Boolean) Then
                v = value.ToString() = "1" OrElse String.Equals(value.ToString(), "true", StringComparison.OrdinalIgnoreCase)
            Else
                Try : v = Convert.ChangeType(If(value.ToString() = "", 0, value), t) : Catch : v = Activator.CreateInstance(t) : End Try
            End If
            Dim vt = TryCast(o, ValueType)
            If vt Is Nothing Then
                If f IsNot Nothing Then f.SetValue(o, v) Else p.SetValue(o, v)
                Return o
            End If
            If f IsNot Nothing Then f.SetValue(vt, v) Else p.SetValue(vt, v)
            Return vt
        End Function

        Friend Function ListOf(Of T)(sql As String, prefix As String, Optional db As String = "", Optional param As Object = Nothing) As List(Of T)
            Dim l As New List(Of T)
            For Each r As DataRow In My_SELECT(myCon, sql, If(db = "", WSREC.DBDir, db), param).Rows
                Dim m As T = Nothing
                Fill(m, r, prefix)
                l.Add(m)
            Next
            Return l
        End Function
    End Module

    Public Structure ItModel
        Public auto As Long
        Public chart, ibymd, fymd, teymd, suname, sex, birthday, jumin, jinchal, gubun, bscode, gongsang, enctype, group As String
        ' VB passes Me of a structure ByRef as a copy, so the row is read into m and copied over.
        Public Sub New(dR As Object)
            Dim m As ItModel = Nothing
            RowFill.Fill(m, dR, "it_")
            auto = m.auto : chart = m.chart : ibymd = m.ibymd : fymd = m.fymd : teymd = m.teymd : suname = m.suname : sex = m.sex
            birthday = m.birthday : jumin = m.jumin : jinchal = m.jinchal : gubun = m.gubun : bscode = m.bscode : gongsang = m.gongsang
            enctype = m.enctype : group = m.group
        End Sub
    End Structure

    Public Structure IchModel
        Public auto, itauto As Long
        Public chart, ibymd, yuhyung, saup, jabo, gubun, kwamok, startymd, endymd, etc2, etc4 As String
        Public Sub New(dR As Object)
            Dim m As IchModel = Nothing
            RowFill.Fill(m, dR, "ch_")
            auto = m.auto : itauto = m.itauto : chart = m.chart : ibymd = m.ibymd : yuhyung = m.yuhyung : saup = m.saup : jabo = m.jabo
            gubun = m.gubun : kwamok = m.kwamok : startymd = m.startymd : endymd = m.endymd : etc2 = m.etc2 : etc4 = m.etc4
        End Sub
    End Structure

    Public Structure BshModel
        Public auto As Long
        Public chart, ibymd, ymd, bscode, jinchal As String
    End Structure

    Public Structure WjModel
        Public chart, suname, sex, birthday, jumin, tel, juso, bunji As String
    End Structure

    ' Admission/discharge nursing assessment (table ins).
    Public Structure InsModel
        Public auto, itauto As Long
        Public ymd, chart, ibymd, yuhyung, check, suname, sex, nai, jumin, tel, juso, bs, jinchal, kwa, username As String
        Public allergy, anjun, anjunkita, balymd, benyo, benyofr, besul, besulbojo, bogigu, bogigukita, cheon, drink, drinksu, edu As String
        Public etc1, etc2, etc3, etc4, etc5, family, familykwa, hbumwi, height, hohb, hojang, hojangkita, hyulab, ibbang, ibkyung, ibtahos As String
        Public jujung, lastbesul, mabi, marry, mekbak, sikdan, sikdanymd, sleep, sleepbojo, smoke, smokesu, sojang, sojangkita As String
        Public tuyak, tuyakjong, usik, webufilm, weight, yokchang, yokchangbu, yokchangc, youngyang As String
    End Structure

    Public Structure OdrModel
        Public auto As Long
        Public code, ymd, eymd, myung, ilto, haesu, yongbup, chamgo, gubun As String
    End Structure

    Public Class JyModel
        Public Property Auto As Long
        Public Property Saup As String = ""
        Public Property Ymd As String = ""
        Public Property Yscode As String = ""
        Public Property Myung As String = ""
        Public Property Ilto As Double
        Public Property Haesu As Double
        Public Property Hcode As String = ""
        Public Property Mcode As String = ""
        Public Property Dup As Integer
        Public Property Yongbup As String = ""
        Public Property Chamgo As String = ""
        Public Property Orderday As String = ""
        Public Sub New()
        End Sub
        Public Sub New(reader As IDataRecord)
            RowFill.Fill(Me, reader, "jy_")
        End Sub
    End Class

    Public Class ChModel2
        Public Property Auto As Long
        Public Property Ymd As String = ""
        Public Property Dup As Integer
        Public Property Dup1 As Integer
        Public Property Yscode As String = ""
        Public Property Myung As String = ""
        Public Property Submyung As String = ""
        Public Property Values As String = ""
        Public Property Jungsang As String = ""
        Public Property Mcodegubun As String = ""
        Public Property Ilto As Double
        Public Property Haesu As Double
        Public Property Yongbup As String = ""
        Public Property Chamgo As String = ""
        Public Sub New()
        End Sub
        Public Sub New(reader As IDataRecord)
            RowFill.Fill(Me, reader, "ch_")
        End Sub
    End Class

    Public Class BreportModel
        Public Property Auto As Long
        Public Property Saup As String = ""
        Public Property Chart As String = ""
        Public Property Ymd As String = ""
        Public Property Code As String = ""
        Public Property Myung As String = ""
        Public Property Result As String = ""
        Public Property Dc As String = ""
        Public Sub New()
        End Sub
        Public Sub New(reader As IDataRecord)
            RowFill.Fill(Me, reader, "bre_")
        End Sub
    End Class

    ' The latest patient-state flags of an admission (table patientstate; value has one 0/1 per BaseListR.PStateArr entry).
    Public Class PatientstateModel
        Public Property chart As String = ""
        Public Property ibymd As String = ""
        Public Property ymd As String = ""
        Public Property value As String = ""
        Public Shared Function GetLatestModels(ymd As String) As List(Of PatientstateModel)
            Return RowFill.ListOf(Of PatientstateModel)("SELECT p.ps_chart, p.ps_ibymd, p.ps_ymd, p.ps_value FROM patientstate p
                JOIN (SELECT ps_chart c, ps_ibymd i, MAX(ps_ymd) m FROM patientstate WHERE ps_ymd <= @ymd GROUP BY ps_chart, ps_ibymd) l
                  ON p.ps_chart = l.c AND p.ps_ibymd = l.i AND p.ps_ymd = l.m", "ps_", param:=New With {.ymd = ymd & ""})
        End Function
    End Class

    ' "where" parts start with AND (they may end with GROUP BY / ORDER BY); param gives the values of their @Name parts.
    Public Class ItData
        Public Shared Function GetList(fields As String, Optional where As String = "", Optional param As Object = Nothing) As List(Of ItModel)
            Return RowFill.ListOf(Of ItModel)($"SELECT {fields} FROM it WHERE 1 = 1 {where}", "it_", param:=param)
        End Function
    End Class

    Public Class InsData
        Public Shared Function GetList(fields As String, Optional where As String = "", Optional param As Object = Nothing) As List(Of InsModel)
            Return RowFill.ListOf(Of InsModel)($"SELECT {fields} FROM ins WHERE 1 = 1 {where}", "ins_", param:=param)
        End Function
        Public Shared Function GetModel(fields As String, Optional where As String = "", Optional param As Object = Nothing) As InsModel
            Return GetList(fields, where & " LIMIT 1", param).FirstOrDefault()
        End Function
    End Class

    Public Class WjData
        Public Shared Function GetList(con As Object, fields As String, Optional where As String = "", Optional x As Boolean = False, Optional param As Object = Nothing) As List(Of WjModel)
            Return RowFill.ListOf(Of WjModel)($"SELECT {fields} FROM wj WHERE 1 = 1 {where}", "wj_", param:=param)
        End Function
    End Class

    Public Class NsData
        Public Shared Function GetList(fields As String, Optional where As String = "", Optional x As Boolean = False, Optional param As Object = Nothing) As List(Of DataRow)
            Return My_SELECT(myCon, $"SELECT {fields} FROM ns WHERE 1 = 1 {where}", WSREC.DBDir, param).Rows.Cast(Of DataRow).ToList()
        End Function
    End Class
End Namespace

Namespace ConvenientLib.Common.Sqls
    Public Class DataReaderEx
        Public Shared Sub SetFieldsFromStruct(Of T)(ByRef model As T, reader As IDataRecord)
            Dim name = If(reader.FieldCount > 0, reader.GetName(0), "")
            Dim i = name.IndexOf("_"c)
            cspModCommon.RowFill.Fill(model, reader, If(i > 0, name.Substring(0, i + 1), ""))
        End Sub
    End Class
End Namespace
