' TEMPORARY shim put here by the lead so that part 001 compiles while the real lookups are written.
' Whoever adds the real Gstr_诊断参考 / Gstr_疾病知识阐述 / Gstr_中药作用 / GstrName_中药: DELETE THIS FILE.
Partial Public Class Cls医学数据
    Public Function Gstr_诊断参考(ByVal str_诊断病名 As String) As String
        Return ""
    End Function
    Public Function Gstr_疾病知识阐述(ByVal str_诊断病名 As String, ByVal str_版本 As String) As String
        Return ""
    End Function
    Public Function Gstr_中药作用(ByRef strName_中药 As String) As String
        Return ""
    End Function
    Public Function GstrName_中药() As String
        Return "麻黄,桂枝"
    End Function
End Class
