/*
 * Contract for anything exposing a read-only Guid ID.
 */
using DTO.Enums;
using System;

namespace DTO.Interfaces
{
    public interface IBaseControl
    {
        Guid ID { get;}
    }
}
