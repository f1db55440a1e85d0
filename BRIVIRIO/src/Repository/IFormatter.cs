/*
 * Declares an internal contract that turns any object into a string.
 */
using BRIVIRIO.Repository;
using System.Runtime.Serialization;

namespace BRIVIRIO.Repository
{
    internal interface IFormatter
    {
        string Format(object value);
    }
}
