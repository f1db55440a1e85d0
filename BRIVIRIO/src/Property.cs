// ProductModelExtension.cs imports BRIVIRIO.Property and uses nothing from it.
namespace BRIVIRIO.Property {
}
