' アセンブリに関する一般情報は以下の属性セットをとおして制御されます。

<Assembly: System.Reflection.AssemblyTitle("Flink-Neo application system")>
<Assembly: System.Reflection.AssemblyDescription("")>
<Assembly: System.Reflection.AssemblyCompany("")>
<Assembly: System.Reflection.AssemblyProduct("Flink-Neo")>
<Assembly: System.Reflection.AssemblyCopyright("Copyright ©  2014")>
<Assembly: System.Reflection.AssemblyTrademark("")>

<Assembly: System.Runtime.InteropServices.ComVisible(False)>

<Assembly: System.Reflection.AssemblyVersion("14.0.0.0")>
<Assembly: System.Reflection.AssemblyFileVersion("14.0.0.0")>

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("calbevo.Tests")>
