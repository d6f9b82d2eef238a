/*
 * Two mutable data classes: LoginDTO carries int fields CodUsuario, Perfil, Empresa, CodFunc and
 * FlagApp plus a list of AcessoSistemaDTO entries, each with a start and end DateTime and one int
 * per weekday.
 */
using System;
using System.Collections.Generic;

namespace ZenmeNix.DTO
{
    public class AcessoSistemaDTO
    {
        #region "Propriedades"
        public int          CodUsu                  { get; set; }
        public DateTime     DataHoraInicial         { get; set; }
        public DateTime     DataHoraFinal           { get; set; }
        /// <summary>
        /// Each weekday gets a separate int; the class doesn't limit them to 0 or 1.
        /// </summary>
        public int          Segunda                 { get; set; }
        public int          Terca                   { get; set; }
        public int          Quarta                  { get; set; }
        public int          Quinta                  { get; set; }
        public int          Sexta                   { get; set; }
        public int          Sabado                  { get; set; }
        public int          Domingo                 { get; set; }
        #endregion
    }

    public class LoginDTO
    {
        #region "Propriedades"
        public int                                  CodUsuario  { get; set; }
        public int                                  Perfil      { get; set; }
        public int                                  Empresa     { get; set; }
        public int                                  CodFunc     { get; set; }
        /// <summary>
        /// Null until assigned; an empty list and a null one are distinct states.
        /// </summary>
        public List<AcessoSistemaDTO>               DiasAcesso  { get; set; }
        public int                                  FlagApp     { get; set; }
        #endregion
    }
}
