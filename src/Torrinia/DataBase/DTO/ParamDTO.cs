using System;
namespace Torrinia.DataBase.DTO
{
    /// <summary>
    /// Classe que guardará as informações sobre as colunas da tabela.
    /// </summary>
    public class ParamDTO
    {
        /// <summary>
        /// Name of the query parameter this value binds to; the value is untyped, so the data layer
        /// decides the conversion.
        /// </summary>
        public string NomeParametro { get; set; }
        public Object ValorParametro { get; set; }

        public ParamDTO()
        { }
    }
}
