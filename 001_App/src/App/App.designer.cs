namespace App {
    
    
    internal sealed class ObjectSlotHolder035 {
        
        internal static object Value;
    }
    
    internal sealed class SqlTransactionHolder038 {
        
        internal static System.Data.SqlClient.SqlTransaction Value;
    }
    
    internal delegate void NotifyHandler064(object sender, ResultEventArgs e);
    
    internal sealed class PropertyInfoHolder084 {
        
        internal static System.Reflection.PropertyInfo Value;
    }
    
    internal delegate void NotifyHandler093(object sender, RequestFailedEventArgs e);
    
    internal sealed class MemoryStreamHolder116 {
        
        internal static System.IO.MemoryStream Value;
    }
    
    internal sealed class StackFrameListHolder125 {
        
        internal static System.Collections.Generic.List<System.Diagnostics.StackFrame> Value;
    }
    
    internal sealed class PropertyFilterHolder129 {
        
        internal static System.Func<System.Reflection.PropertyInfo, bool> Value;
    }
    
    internal delegate void NotifyHandler145(object sender, StatusEventArgs e);
}
