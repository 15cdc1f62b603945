// Stand-in for DevExpress.Xpo: the "Member!" (the object a reference member holds) and "Member!Key" (its key)
// properties that bindings name on a persistent object, found when asked for by name.
using System;
using System.ComponentModel;
using System.Linq;

namespace DevExpress.Xpo
{
    class PersistentTypeDescriptionProvider : TypeDescriptionProvider
    {
        public PersistentTypeDescriptionProvider() : base(TypeDescriptor.GetProvider(typeof(object))) { }

        public override ICustomTypeDescriptor GetTypeDescriptor(Type objectType, object instance)
        {
            return new Descriptor(base.GetTypeDescriptor(objectType, instance), objectType);
        }

        class Descriptor : CustomTypeDescriptor
        {
            readonly Type type;
            public Descriptor(ICustomTypeDescriptor parent, Type type) : base(parent) { this.type = type; }
            public override PropertyDescriptorCollection GetProperties() { return new Properties(type, base.GetProperties()); }
            public override PropertyDescriptorCollection GetProperties(Attribute[] attributes) { return new Properties(type, base.GetProperties(attributes)); }
        }

        class Properties : PropertyDescriptorCollection
        {
            readonly Type type;
            public Properties(Type type, PropertyDescriptorCollection all) : base(all.Cast<PropertyDescriptor>().ToArray()) { this.type = type; }
            public override PropertyDescriptor Find(string name, bool ignoreCase)
            {
                var pd = base.Find(name, ignoreCase);
                if (pd != null || name == null) return pd;
                if (name.EndsWith("!Key")) return PathPropertyDescriptor.ForKey(type, name);
                var member = name.EndsWith("!") ? base.Find(name.TrimEnd('!'), ignoreCase) : null;
                if (member == null || !typeof(PersistentBase).IsAssignableFrom(member.PropertyType)) return null;
                return new PathPropertyDescriptor(name, type, member.PropertyType, member.GetValue, member.IsReadOnly ? null : (Action<object, object>)member.SetValue);
            }
        }
    }
}
