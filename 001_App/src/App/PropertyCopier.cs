namespace App
{
    using System;
    using System.Linq;
    using System.Reflection;

    public static class PropertyCopier
    {
        /// <summary>
        /// Copies public instance property values (indexers aside) onto writable target properties
        /// with the same name, ignoring case and "ignorednamepart"; a null source or target does
        /// nothing. Lists and targets of a type no value converts to (such as a nested contract)
        /// are left to the caller.
        /// </summary>
        public static void CopyProperties(object source, object target)
        {
            if ((source == null) || (target == null))
            {
                return;
            }
            PropertyInfo[] sourceProperties = source.GetType().GetProperties(BindingFlags.Instance | BindingFlags.Public);
            PropertyInfo[] targetProperties = target.GetType().GetProperties(BindingFlags.Instance | BindingFlags.Public | BindingFlags.SetProperty).Where(p => p.CanWrite).ToArray();
            foreach (PropertyInfo sourceProperty in sourceProperties.Where(p => p.PropertyType.Name != "List`1" && p.GetIndexParameters().Length == 0))
            {
                // SingleOrDefault throws InvalidOperationException if two target properties match
                // after this normalising, such as names differing only in case.
                PropertyInfo targetProperty = targetProperties.SingleOrDefault(p => p.Name.ToLower().Replace("ignorednamepart", "") == sourceProperty.Name.ToLower().Replace("ignorednamepart", ""));
                object value = sourceProperty.GetValue(source, null);
                if (targetProperty != null)
                {
                    if (value != null)
                    {
                        Type targetType = Nullable.GetUnderlyingType(targetProperty.PropertyType) ?? targetProperty.PropertyType;
                        Type valueType = Nullable.GetUnderlyingType(value.GetType()) ?? value.GetType();
                        // Types are compared by Name with Nullable unwrapped, so an int value goes
                        // straight into an int? target.
                        if (targetType.Name == valueType.Name)
                        {
                            targetProperty.SetValue(target, value, null);
                        }
                        else if (typeof(IConvertible).IsAssignableFrom(targetType))
                        {
                            // Convert.ChangeType throws when the value cannot be converted, such
                            // as "abc" to int.
                            object converted = Convert.ChangeType(value, targetType);
                            targetProperty.SetValue(target, converted, null);
                        }
                    }
                    else
                    {
                        // A value-type target receives its default, 0 for an int.
                        targetProperty.SetValue(target, null, null);
                    }
                }
            }
        }
    }
}
