/*
 * Mutable data carrier for one customer record: settable properties only, with no constructor,
 * validation or behavior, so every value is whatever the caller assigns.
 */
using System;
using ZenmeNix.DataBase.DTO;

namespace ZenmeNix.DTO
{
    public class ClienteDTO
    {
        #region "Propriedades"
        /// <summary>
        /// Unset int fields stay 0 and strings stay null, so a 0 code can't be told apart from one
        /// never filled.
        /// </summary>
        public int          CodCli              { get; set; }
        public int          NumCli              { get; set; }
        public string       NReduzCli           { get; set; }
        public string       RazaoCli            { get; set; }
        /// <summary>
        /// Phone and postal fields are strings, which keeps leading zeros that a number type would
        /// drop.
        /// </summary>
        public string       Ddd                 { get; set; }
        public string       Telefone            { get; set; }
        public int          CodEmpr             { get; set; }
        public int          CondPgto            { get; set; }
        public string       LogrEnd             { get; set; }
        public string       NumEnd              { get; set; }
        public string       Cep                 { get; set; }
        public string       CodUf               { get; set; }
        public string       ComplEnd            { get; set; }
        public string       BairroEnd           { get; set; }
        public string       CidadeEnd           { get; set; }
        public string       CgcCpfCli           { get; set; }
        public string       TipoCli             { get; set; }
        public int          CodVend1            { get; set; }
        /// <summary>
        /// Held as an int, not a bool; the class puts no limit on its values.
        /// </summary>
        public int          FlagAtivoCli        { get; set; }
        public string       ObsCli              { get; set; }
        public string       NomeFunc            { get; set; }
        public string       IeCli               { get; set; }
        public string       EmailNfeCli         { get; set; }
        public int          NumApp              { get; set; }
        /// <summary>
        /// Defaults to DateTime.MinValue when never assigned.
        /// </summary>
        public DateTime     DtHrAtualizaCli     { get; set; }
        public int          CodFunc             { get; set; }
        #endregion
    }
}
