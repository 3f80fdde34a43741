''' <summary>
''' A marker with no data, allowed once per class or structure and not inherited.
''' </summary>
<AttributeUsage(AttributeTargets.Class Or AttributeTargets.Struct, AllowMultiple:=False, Inherited:=False)>
Friend NotInheritable Class UniqueTypeAttribute
    Inherits Attribute
End Class '定义Attribute类,从Attribute继承
