/*
 * Declares a single compile-time boolean constant, set to true.
 */
namespace __QuabeDex.NavigateToTaskTray__{ 
 
[global::Microsoft.VisualBasic.CompilerServices.StandardModule()] public  sealed  
class CompilationFlags {
    
    /// <summary>
    /// Const values are copied into callers when they compile.
    /// </summary>
    public const   bool EnableCurrentDirectoryWrapper=true;
}
 
}
