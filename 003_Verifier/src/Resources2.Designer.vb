<System.CodeDom.Compiler.GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 System.Diagnostics.DebuggerNonUserCode(), _
 HideModuleName()> _
Friend Module Resources2

    Private resourceMan As System.Resources.ResourceManager

    Private resourceCulture As System.Globalization.CultureInfo

End Module
