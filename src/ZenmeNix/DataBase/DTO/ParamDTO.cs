/*
 * A name paired with an Object value, so value types are boxed.
 */
using System;

namespace ZenmeNix.DataBase.DTO
{
    public class ParamDTO
    {
        public string   NomeParametro { get; set; }
        public Object   ValorParametro { get; set; }
    }
}
