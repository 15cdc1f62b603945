// Stand-in for DevExpress.Xpo (part): the property descriptors of persistent objects. Besides the class's own
// properties, each reference to another persistent object is also offered as "Name!", the referred object itself,
// which bindings name (e.g. a lookup's EditValue bound to "Postcode!").
using System;
using System.Collections.Concurrent;
using System.ComponentModel;
using System.Linq;

namespace DevExpress.Xpo
{
    /// <summary>
    /// Adds a hidden "Name!" descriptor to each persistent class's property descriptors, one for
    /// each property whose type is persistent, and reads and writes the same reference. The extra
    /// list is built once for each type and then cached.
    /// </summary>
    public class ReferenceTypeDescriptionProvider : TypeDescriptionProvider
    {
        static readonly ConcurrentDictionary<Type, PropertyDescriptor[]> references = new ConcurrentDictionary<Type, PropertyDescriptor[]>();

        public ReferenceTypeDescriptionProvider() : base(TypeDescriptor.GetProvider(typeof(object))) { }

        public override ICustomTypeDescriptor GetTypeDescriptor(Type objectType, object instance)
        {
            return new Descriptor(base.GetTypeDescriptor(objectType, instance), objectType);
        }

        sealed class Descriptor : CustomTypeDescriptor
        {
            readonly Type type;
            public Descriptor(ICustomTypeDescriptor parent, Type type) : base(parent) { this.type = type; }
            public override PropertyDescriptorCollection GetProperties() { return WithReferences(base.GetProperties()); }
            public override PropertyDescriptorCollection GetProperties(Attribute[] attributes) { return WithReferences(base.GetProperties(attributes)); }

            PropertyDescriptorCollection WithReferences(PropertyDescriptorCollection own)
            {
                var extra = references.GetOrAdd(type, t => own.Cast<PropertyDescriptor>()
                    .Where(p => typeof(PersistentBase).IsAssignableFrom(p.PropertyType))
                    .Select(p => (PropertyDescriptor)new ReferenceItself(p)).ToArray());
                return extra.Length == 0 ? own : new PropertyDescriptorCollection(own.Cast<PropertyDescriptor>().Concat(extra).ToArray());
            }
        }

        sealed class ReferenceItself : PropertyDescriptor
        {
            readonly PropertyDescriptor reference;
            public ReferenceItself(PropertyDescriptor reference) : base(reference.Name + "!", new Attribute[] { new BrowsableAttribute(false) }) { this.reference = reference; }
            public override Type ComponentType { get { return reference.ComponentType; } }
            public override Type PropertyType { get { return reference.PropertyType; } }
            public override bool IsReadOnly { get { return reference.IsReadOnly; } }
            public override bool CanResetValue(object component) { return false; }
            public override object GetValue(object component) { return reference.GetValue(component); }
            public override void SetValue(object component, object value) { reference.SetValue(component, value); OnValueChanged(component, EventArgs.Empty); }
            public override void ResetValue(object component) { }
            public override bool ShouldSerializeValue(object component) { return false; }
        }
    }
}
