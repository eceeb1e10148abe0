/* STAND-IN for Beesmath.dll, the native calculation library BEES declares in LibraryDllConn.vb,
 * which is not available here. It is NOT that library: it computes the results BEES reads back
 * with plain textbook formulas (UNI EN ISO 6946, 10077-1, 13788 Glaser, 0.34 n V ventilation,
 * f-chart) from the data it is handed. It holds the degree-day bounds of the climatic zones and
 * their heating days.
 * It holds the transmittance limits of D.Lgs 311/06 Allegato C (tables 2.1, 3.1, 3.2, 4.a, 4.b)
 * and the shading factors of UNI EN ISO 13790 Annex G (tables G.2-G.4); it derives the monthly
 * climatic data from latitude, altitude and degree-days (a sinusoidal year of temperatures,
 * extraterrestrial radiation, FAO-56 clear sky, Erbs diffuse fraction, isotropic sky), and takes
 * the zone's heat capacity into the gains' utilisation factor of UNI EN 832 and the intermittent
 * heating factor of UNI EN ISO 13790.
 * For the generator and the primary energy it holds the emission, regulation and distribution
 * efficiencies of UNI/TS 11300-2 (prospetti 17, 20, 21) and UNI 10348, the EP limits of D.Lgs
 * 311/06 Allegato C point 1 (interpolated by degree-days and S/V) and its 75 + 3 log10 Pn limit
 * of the overall efficiency; the fuel factors are those the program's fuel combo shows.
 * Built with gcc -shared -fPIC as libBeesmath.so beside BEES.exe; BEES.exe.config maps
 * Beesmath.dll and its decorated entry names (_energia_solare@4 ...) to the plain names below.
 * The structs match the VB Structures of LibraryStrutture.vb as Mono marshals them. Units: energy
 * Q in MJ over the calculation period, power P in W, losses negative, efficiencies in %; suffix
 * I = winter, E = summer. */
#include <math.h>
#include <stdint.h>
#include <string.h>

/* Componente */
typedef struct Componente {
    int32_t tipo;
    double sup_totale;
    int32_t n_el;
    double ResistenzaSuperficialeA;
    double ResistenzaSuperficialeB;
    double Resistenza_Struttura;
    double Correz_Resistenza;
    double Angolo_Ombra_Esterni;
    double Angolo_Ombra_Agg_Oriz;
    double Angolo_Ombra_Agg_Verti;
    int32_t Sceta_Ombra;
    double Fraz_ombra;
    double sup_telaio;
    double sup_trasparente;
    double perimetro_ponte;
    double Trasmittanza_Telaio;
    double Trasmittanza_Vetro;
    double Trasmittanza_Ponte;
    double Fattore_Solare_G;
    double Res_Addizionale_Imposte;
    double Frazione_Tempo_Imposte;
    double Fattore_Tenda;
    double Frazione_Tempo_Tenda;
    int32_t Id_Colore;
    double Trasm_ponte;
    double Capacita_Termica;  /* Private in VB */
    double trasmittanza;
    double resistenza;
    double coeff_H;  /* Private in VB */
    double Q_trasmessoI;
    double Q_trasmessoE;
    double P_trasmessoI;
    double P_trasmessoE;
    double Q_SolareI;
    double Q_SolareE;
    double P_SolareI;
    double P_SolareE;
    double Limite_Trasm;
    double Limite_Trasm_Trasparente;
    int32_t Verifica_TRASM;
    int32_t Verifica_Vetro;
    double PerditaDivisorioI;
    double PerditaDivisorioE;
    double PerditaZonaI;
    double PerditaZonaE;
    double PerditaEdificioI;
    double PerditaEdificioE;
} Componente;

/* Componente_Igrometria */
typedef struct Componente_Igrometria {
    double T_strato[132];  /* Private in VB */
    double Pvap_strato[132];
    double Psat_strato[132];  /* Private in VB */
    double g_strato[132];
    double gtot_strato[132];
    int32_t flagcondensa;
    int32_t flagverifica;
    int32_t Indice_mese;
    int32_t flagcondensa_SUP;
    int32_t IndiceStratoNF;
} Componente_Igrometria;

/* Divisorio */
typedef struct Divisorio {
    int32_t tipo;
    int32_t localizz;
    double sup_totale;
    int32_t n_comp;
    int32_t Id_orientazione;
    double Spess_Med_Pareti_Perim;
    double Capacita_Termica;  /* Private in VB */
    double trasmittanza;
    double resistenza;
    double coeff_H;  /* Private in VB */
    double Q_trasmessoI;
    double Q_trasmessoE;
    double P_trasmessoI;
    double P_trasmessoE;
    double Q_ApportiSolari_OpacoI;
    double Q_ApportiSolari_OpacoE;
    double P_ApportiSolari_OpacoI;
    double P_ApportiSolari_OpacoE;
    double Q_ApportiSolari_FinestraI;
    double Q_ApportiSolari_FinestraE;
    double P_ApportiSolari_FinestraI;
    double P_ApportiSolari_FinestraE;
    double PerditaZonaI;
    double PerditaZonaE;
    double PerditaEdificioI;
    double PerditaEdificioE;
} Divisorio;

/* Zona */
typedef struct Zona {
    int32_t tipo;
    int32_t Tipoclima_LocalePredefinito;
    int32_t n_div;
    double temp_progettoI;
    double temp_progettoE;
    double sup_calpestabile;
    double AltezzaMedia;
    double Volume;
    double Sup_Tot_Esterna;  /* Private in VB */
    double Capacita_Termica;
    double RicAriaN;
    double RicAriaF;
    double Temperatura_Rec_Q;
    double DurataGionaliera;
    double Q_Occupanti;
    double Q_Apparati;
    double Q_Illuminazione;
    double Q_Condutture;
    double Lunghezza_Condutture;
    double Q_SistemiInterni;
    int32_t Check_dettagli_App_Int;
    double Q_tot_Interno;
    double Q_trasmessoI;
    double Q_trasmessoE;
    double P_trasmessoI;
    double P_trasmessoE;
    double Q_PerditeVentilazioneI;
    double Q_PerditeVentilazioneE;
    double P_PerditeVentilazioneI;
    double P_PerditeVentilazioneE;
    double Q_ApportiSolari_OpacoI;
    double Q_ApportiSolari_OpacoE;
    double P_ApportiSolari_OpacoI;
    double P_ApportiSolari_OpacoE;
    double Q_ApportiSolari_FinestraI;
    double Q_ApportiSolari_FinestraE;
    double P_ApportiSolari_FinestraI;
    double P_ApportiSolari_FinestraE;
    double Q_ApportiInterniI;
    double Q_ApportiInterniE;
    double P_ApportiInterniI;
    double P_ApportiInterniE;
    double FabbisognoI;
    double FabbisognoE;
} Zona;

/* Parametri_Generali */
typedef struct Parametri_Generali {
    int32_t IdProvincia;
    int32_t IdComune;
    int32_t IdClasse;
    int32_t IdDataLimiti;
    int32_t Nabitative;
    int32_t zona_clima;
    int32_t IdZonaGeo;
    double gradi_giorno;
    double altezza_slm;
    int32_t lat_gradi;
    int32_t lat_primi;
    int32_t lon_gradi;
    int32_t lon_primi;
    int32_t IdZonaVento;
    double vel_vento;
    int32_t dir_vento;
    int32_t Id_vento_Schermo;
    int32_t IdCatTerreno;
    double cond_terreno;
    double temp_terreno;
    double T_conv_inv;
    double T_Max_Inv;
    double T_Max_Est;
    double T_Med_Inv;  /* Private in VB */
    double T_Med_Est;  /* Private in VB */
    double T_media_mese[12];
    double T_Int_Def_Inv;
    double T_Int_Def_Est;
    int32_t Durata_riscaldamento;
    double Umid_Interna;
    double Umid_Esterna;
    double correz_esposizione[8];
    int32_t Usa_Correzione_ESP;
    double Irr_Hdh[12];
    double Irr_Hbh[12];
    double Irr_Hv_N[12];
    double Irr_Hv_NoNe[12];
    double Irr_Hv_OE[12];
    double Irr_Hv_SoSe[12];
    double Irr_Hv_S[12];
    int32_t IdProv1;
    int32_t IdProv2;
    int32_t idTipoGeneratore;
    int32_t idCombustibile;
    int32_t idUbicazioneGeneratore;
    int32_t IdTermoVettore;
    double T_Nomi_TermV;
    double T_Eserc_TermV;
    double P_Generatore;
    double Ren30Gen;
    double Ren100Gen;
    double Pot_Emissione_Terminali;
    double PotPompeImpanto;
    double PotMotoriBrucia;
    double Temp_Locale_Caldaia;
    double Rendimento_Generatore;
    double Rendimento_Regolazione;
    double Rendimento_Distribuzione;
    double Rendimento_Emissione;
    double Indice_COP;
    double Potenza_Utile_Efficace_Read;
    double Potenza_Utile_Efficace_Write;
    double tempo_accensione;
    int32_t idSistemaReg;
    int32_t idTipologiaReg;
    int32_t idTerminaleErog;
    int32_t idDistribuzione;
    int32_t idTipoTerminali;
    double Vol_H20Sani;
    double T_IN_H2OSani;
    double T_Out_H2OSani;
    int32_t IdTipoCalc;
    double Tempo[2];  /* Private in VB */
    int32_t n_zone;
    int32_t n_divisori;  /* Private in VB */
    int32_t EdificioNuovo;
    int32_t IdTipologiaEdilizia;
    double max_trasm_parete;  /* Private in VB */
    double max_trasm_finestra;  /* Private in VB */
    double max_trasm_vetro;  /* Private in VB */
    double Superficie_Ext_Edificio;
    double Volume_Int_Edificio;
    double Rapporto_S_V;
    double SuperficieUtile;
    int32_t Flag_Calcolo_Automatico;
    double Rend_Tot_Generatore[2];
    double Rend_Tot_Sistema[2];
    double Q_Giorno_H20Sani[2];
    double Q_trasmesso_edificio[2];
    double Q_ventilazione[2];
    double Q_Solare_Opaco[2];
    double Q_Solare_Finestra[2];
    double Q_Interno[2];
    double Q_acqua_san[2];
    double Fabbisogno_termico[2];
    double Fabbisogno_Totale_Termico[2];
    double Fabbisogno_Totale_Elettrico[2];
    double Energia_Primaria[2];
    int32_t Flag_Verifica;
    double FEP_KwhM2Anno[2];
    double Limite_Legge_KWhM2Anno[2];
    double FattoreConversioneTermico;
    double FattoreConversioneElettrico;
    double Sup_collettore;
    double Inclin_collettore;
    double Azimuth_collettore;
    double Coeff_rimozione;
    double Coeff_dispersione;
    double Tau_alfa;
    double Albedo;
    double Portata_fluido;
    double Volume_accumulo;
    double declinazione[12];  /* Private in VB */
    double Q_mensile_acqua[13];
    double fraz_solare_acqua[13];
    double energia_pannello_solare[13];
} Parametri_Generali;

/* Elemento */
typedef struct Elemento {
    int32_t tipo;
    double lambda;
    double spessore;
    double densita;
    double Cal_specifico;
    double Fatt_Permab_Vap;
    double conduttanza;
    double resistenza;
} Elemento;


typedef Parametri_Generali PG;

static const int giorni_mese[12] = {31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31};

/* Days of month m inside the winter (s = 0) or summer (s = 1) period: the one month IdTipoCalc
 * when it is 0..11; otherwise Durata_riscaldamento days centred on 15 January, and June-August. */
static double giorni_periodo(const PG *pg, int m, int s)
{
    double inizio = 0, a, b, g = 0;
    int k;

    if (pg->IdTipoCalc >= 0 && pg->IdTipoCalc < 12)
        return m == pg->IdTipoCalc ? giorni_mese[m] : 0;
    if (s == 1)
        return m >= 5 && m <= 7 ? giorni_mese[m] : 0;
    for (k = 0; k < m; k++)
        inizio += giorni_mese[k];
    a = 15 - pg->Durata_riscaldamento / 2.0;
    b = a + pg->Durata_riscaldamento;
    for (k = -365; k <= 365; k += 365)
        g += fmax(0, fmin(inizio + giorni_mese[m], b + k) - fmax(inizio, a + k));
    return g;
}

static double quota(double parte, double tutto)
{
    return tutto != 0 ? 100 * parte / tutto : 0;
}

/* Heat over the period (MJ) and at design conditions (W) through H (W/K) from zone z[0] to
 * outside (localizz 0), the ground (1) or zone z[1] (2). Losses are negative. */
static void scambio(const PG *pg, const Zona *z, int localizz, double H,
                    double *QI, double *QE, double *PI, double *PE)
{
    double tmI = pg->T_Med_Inv, tmE = pg->T_Med_Est, tpI = pg->T_Max_Inv, tpE = pg->T_Max_Est;

    if (localizz == 1)
        tmI = tmE = tpI = tpE = pg->temp_terreno;
    if (localizz == 2) {
        tmI = tpI = z[1].temp_progettoI;
        tmE = tpE = z[1].temp_progettoE;
    }
    *QI = -H * (z[0].temp_progettoI - tmI) * pg->Tempo[0] / 1e6;
    *QE = -H * (z[0].temp_progettoE - tmE) * pg->Tempo[1] / 1e6;
    *PI = -H * (z[0].temp_progettoI - tpI);
    *PE = -H * (z[0].temp_progettoE - tpE);
}

/* Solar irradiation (MJ/m2) over period s on an outside partition: vertical ones by orientation
 * 0..7 (N, NE, E, SE, S, SW, W, NW), roofs on the horizontal, floors none. */
static double irradiazione(const PG *pg, const Divisorio *d, int s)
{
    const double *v[8] = {pg->Irr_Hv_N, pg->Irr_Hv_NoNe, pg->Irr_Hv_OE, pg->Irr_Hv_SoSe,
                          pg->Irr_Hv_S, pg->Irr_Hv_SoSe, pg->Irr_Hv_OE, pg->Irr_Hv_NoNe};
    double I = 0;
    int m;

    if (d->localizz != 0 || d->tipo == 1)
        return 0;
    for (m = 0; m < 12; m++)
        I += giorni_periodo(pg, m, s) *
             (d->tipo == 0 ? v[d->Id_orientazione & 7][m] : pg->Irr_Hbh[m] + pg->Irr_Hdh[m]);
    return I;
}

/* Layer resistance (m2K/W): s/lambda with the thickness in cm, else the one it carries. */
static double resistenza_strato(const Elemento *e)
{
    if (e->lambda > 0 && e->spessore > 0)
        return e->spessore / 100 / e->lambda;
    if (e->resistenza > 0)
        return e->resistenza;
    return e->conduttanza > 0 ? 1 / e->conduttanza : 0;
}

static double psat(double t)
{
    return t >= 0 ? 610.5 * exp(17.269 * t / (237.3 + t)) : 610.5 * exp(21.875 * t / (265.5 + t));
}

/* Vapour pressure p and condensation rate g (kg/m2s, < 0 evaporation) at interfaces 0..n: the
 * taut line from (0, p[0]) to (Z[n], p[n]) kept under the saturation pressures ps, through every
 * wet interface (Ma > 0) at saturation. */
static void profilo(int n, const double *Z, const double *ps, const double *Ma, double *p, double *g)
{
    int h[n + 1], nh = 0, i, k, a;

    for (i = 1; i < n; i++)
        p[i] = ps[i];
    for (i = 0; i <= n; i++) {
        g[i] = 0;
        /* lower convex hull, restarted at every wet interface */
        while (nh >= 2 && Ma[h[nh - 1]] <= 0 &&
               (Z[h[nh - 1]] - Z[h[nh - 2]]) * (p[i] - p[h[nh - 2]]) -
               (p[h[nh - 1]] - p[h[nh - 2]]) * (Z[i] - Z[h[nh - 2]]) <= 0)
            nh--;
        h[nh++] = i;
    }
    for (k = 1; k < nh; k++) {
        a = h[k - 1];
        for (i = a + 1; i < h[k]; i++)
            p[i] = p[a] + (p[h[k]] - p[a]) * (Z[i] - Z[a]) / (Z[h[k]] - Z[a]);
    }
    for (k = 1; k < nh - 1; k++)
        g[h[k]] = (Z[h[k]] > Z[h[k - 1]] ? (p[h[k - 1]] - p[h[k]]) / (Z[h[k]] - Z[h[k - 1]]) : 0) -
                  (Z[h[k + 1]] > Z[h[k]] ? (p[h[k]] - p[h[k + 1]]) / (Z[h[k + 1]] - Z[h[k]]) : 0);
}

/* Monthly Glaser check (UNI EN ISO 13788) of an opaque wall of n layers, inner first. Interface i
 * (0 inner surface, n outer surface) of month m sits at index i*12 + m; the arrays hold the
 * first 11 interfaces (10 layers), so of a wall of more layers the outer ones are checked but
 * not stored, save the outer surface's vapour pressure, which goes in the last one. Starts from
 * the first month that condenses after one that does not; Ma is the condensate built up (g/m2). */
static void glaser(const PG *pg, const Zona *z, const Componente *c, const Elemento *e,
                   Componente_Igrometria *ig)
{
    int n = c->n_el, i, j, k, m, primo = 0, bagnato[12], ni = sizeof ig->T_strato / sizeof ig->T_strato[0] / 12;
    double r[n + 1], Z[n + 1], ps[n + 1], p[n + 1], g[n + 1], Ma[n + 1], max = 0, te, ti, Rt, t;

    memset(ig, 0, sizeof *ig);
    memset(Ma, 0, sizeof Ma);
    r[0] = c->ResistenzaSuperficialeA;
    Z[0] = 0;
    for (j = 0; j < n; j++) {
        r[j + 1] = r[j] + resistenza_strato(&e[j]);
        Z[j + 1] = Z[j] + (e[j].Fatt_Permab_Vap > 0 ? e[j].spessore / 100 / (e[j].Fatt_Permab_Vap * 1e-12) : 1e15);
    }
    Rt = r[n] + c->ResistenzaSuperficialeB;
    for (k = 0; k < 24; k++) {
        m = k < 12 ? k : (primo + k) % 12;
        /* inside never colder, nor drier in vapour pressure, than outside */
        te = pg->T_media_mese[m];
        ti = fmax(z[0].temp_progettoI, te);
        for (i = 0; i <= n; i++) {
            t = ti - (ti - te) * r[i] / Rt;
            ps[i] = psat(t);
            if (i < ni) {
                ig->T_strato[i * 12 + m] = t;
                ig->Psat_strato[i * 12 + m] = ps[i];
            }
        }
        /* Umid_Esterna is not filled in (its VB declaration marks it unused): the
           outside air is taken at its dew point, the monthly mean temperature */
        p[n] = (pg->Umid_Esterna > 0 ? pg->Umid_Esterna / 100 : 1) * psat(te);
        p[0] = fmax(pg->Umid_Interna / 100 * psat(ti), p[n]);
        if (k < 12) {           /* first pass, dry wall: which months condense */
            profilo(n, Z, ps, Ma, p, g);
            for (bagnato[m] = 0, i = 1; i < n; i++)
                if (g[i] > 0) bagnato[m] = 1;
            if (p[0] > ps[0]) ig->flagcondensa_SUP = 1;
            if (k == 11)
                for (j = 0; j < 12; j++)
                    if (bagnato[j] && !bagnato[(j + 11) % 12]) { primo = j; break; }
            continue;
        }
        profilo(n, Z, ps, Ma, p, g);
        for (i = 0; i <= n; i++) {
            g[i] *= giorni_mese[m] * 86400.0 * 1000;
            Ma[i] = fmax(0, Ma[i] + g[i]);
            if (g[i] > 0) ig->flagcondensa = 1;
            if (Ma[i] > max) {
                max = Ma[i];
                if (i < ni) ig->IndiceStratoNF = i;
            }
            if (i >= ni) continue;
            ig->Pvap_strato[i * 12 + m] = p[i];
            ig->g_strato[i * 12 + m] = g[i];
            ig->gtot_strato[i * 12 + m] = Ma[i];
        }
        ig->Pvap_strato[(n < ni ? n : ni - 1) * 12 + m] = p[n];
    }
    for (i = 0; i <= n; i++)
        if (Ma[i] > 0 || max > 500) ig->flagverifica = 1;
    ig->Indice_mese = primo + 1;
}

/* D.Lgs 311/06 Allegato C: limit transmittance (W/m2K) from 1 January 2006, 2008 and 2010
 * (IdDataLimiti 0..2) in the climatic zones A..F (zona_clima 0..5), of table 2.1 (opaque vertical
 * structures), 3.1 (roofs), 3.2 (floors), 4.a (windows with their frame) and 4.b (glass). */
static const double limiti_311[5][3][6] = {
    {{0.85, 0.64, 0.57, 0.50, 0.46, 0.44}, {0.72, 0.54, 0.46, 0.40, 0.37, 0.35}, {0.62, 0.48, 0.40, 0.36, 0.34, 0.33}},
    {{0.80, 0.60, 0.55, 0.46, 0.43, 0.41}, {0.42, 0.42, 0.42, 0.35, 0.32, 0.31}, {0.38, 0.38, 0.38, 0.32, 0.30, 0.29}},
    {{0.80, 0.60, 0.55, 0.46, 0.43, 0.41}, {0.74, 0.55, 0.49, 0.41, 0.38, 0.36}, {0.65, 0.49, 0.42, 0.36, 0.33, 0.32}},
    {{5.5, 4.0, 3.3, 3.1, 2.8, 2.4}, {5.0, 3.6, 3.0, 2.8, 2.4, 2.2}, {4.6, 3.0, 2.6, 2.4, 2.2, 2.0}},
    {{5.0, 4.0, 3.0, 2.6, 2.4, 2.3}, {4.5, 3.4, 2.3, 2.1, 1.9, 1.7}, {3.7, 2.7, 2.1, 1.9, 1.7, 1.3}}};

/* Limit of table t (0 walls, 1 roofs, 2 floors, 3 windows, 4 glass) for the project's zone and
 * date; 0 (none) while either is not chosen. */
static double limite(const PG *pg, int t)
{
    if (pg->zona_clima < 0 || pg->zona_clima > 5 || pg->IdDataLimiti < 0 || pg->IdDataLimiti > 2)
        return 0;
    return limiti_311[t][pg->IdDataLimiti][pg->zona_clima];
}

int setup_calcolo(int id, PG *pg, Zona *est)
{
    int m, s;
    double giorni, tm;

    pg->IdTipoCalc = id;
    for (s = 0; s < 2; s++) {
        giorni = tm = 0;
        for (m = 0; m < 12; m++) {
            giorni += giorni_periodo(pg, m, s);
            tm += giorni_periodo(pg, m, s) * pg->T_media_mese[m];
        }
        pg->Tempo[s] = giorni * 86400;
        tm = giorni > 0 ? tm / giorni : 0;
        if (s == 0) pg->T_Med_Inv = tm; else pg->T_Med_Est = tm;
    }
    /* degree-days are the sum over the season of 20 - Te */
    if ((id < 0 || id > 11) && pg->gradi_giorno > 0 && pg->Durata_riscaldamento > 0)
        pg->T_Med_Inv = 20 - pg->gradi_giorno / pg->Durata_riscaldamento;
    est->tipo = 0;
    est->n_div = 0;
    est->temp_progettoI = pg->T_Max_Inv;
    est->temp_progettoE = pg->T_Max_Est;
    pg->max_trasm_parete = limite(pg, 0);
    pg->max_trasm_finestra = limite(pg, 3);
    pg->max_trasm_vetro = limite(pg, 4);
    return 0;
}

/* Solar declination (rad, Cooper) on day n of the year. */
static double declinazione_giorno(int n)
{
    return 23.45 * M_PI / 180 * sin(2 * M_PI * (284 + n) / 365);
}

/* Daily extraterrestrial irradiation on the horizontal (MJ/m2) on day n at latitude fi (rad),
 * solar constant 1367 W/m2. */
static double extraterrestre(double fi, int n)
{
    double dec = declinazione_giorno(n), ws = acos(fmax(-1, fmin(1, -tan(fi) * tan(dec))));

    return 24 * 3600 * 1367e-6 / M_PI * (1 + 0.033 * cos(2 * M_PI * n / 365)) *
           (cos(fi) * cos(dec) * sin(ws) + ws * sin(fi) * sin(dec));
}

/* Rb: the day's beam irradiation on a plane of tilt beta and azimuth gam (rad, 0 south) over
 * that on the horizontal, at latitude fi and declination dec: the incidence cosines of the sun
 * (Duffie-Beckman 1.6.2), where the sun is above the horizon and in front of the plane, summed
 * over the day in 1000 steps of the hour angle. */
static double rapporto_diretta(double fi, double dec, double beta, double gam)
{
    double ws = acos(fmax(-1, fmin(1, -tan(fi) * tan(dec)))), w, piano = 0, oriz = 0;
    int i;

    for (i = 0; i < 1000; i++) {
        w = ws * ((i + 0.5) / 500 - 1);
        oriz += fmax(0, cos(fi) * cos(dec) * cos(w) + sin(fi) * sin(dec));
        piano += fmax(0, sin(dec) * (sin(fi) * cos(beta) - cos(fi) * sin(beta) * cos(gam)) +
                         cos(dec) * cos(w) * (cos(fi) * cos(beta) + sin(fi) * sin(beta) * cos(gam)) +
                         cos(dec) * sin(beta) * sin(gam) * sin(w));
    }
    return oriz > 0 ? piano / oriz : 0;
}

/* Climatic zone A..F (0..5) and heating days from the degree-days. With the town's latitude
 * and degree-days, also the monthly means of panel 4 (on day n = 15, 46, ... of mid-month):
 * - temperature T = Ta - A cos(2 pi (n - 15) / 365), coldest in mid-January, the amplitude A =
 *   0.65 C per MJ/m2 of half the yearly swing of H0, and Ta such that the mean over the D heating
 *   days centred on mid-January gives the degree-days: Ta = 20 - GG/D + A sin(x)/x, x = pi D/365;
 * - daily irradiation (MJ/m2): global H = Kt H0, H0 extraterrestrial by latitude, Kt two thirds
 *   of the FAO-56 clear-sky fraction 0.75 + 2e-5 z (z altitude, m: Angstrom-Prescott 0.25 +
 *   0.50 n/N with sun half the day); diffuse Hdh by the Erbs monthly correlation, beam Hbh =
 *   H - Hdh; vertical planes Hbh Rb + Hdh / 2 + 0.2 H / 2 (isotropic sky, ground reflectance
 *   0.2) facing S, SE-SW, E-W, NE-NW, N.
 * Values typed in afterwards stay: nothing else writes them. */
int dati_climatici(PG *pg)
{
    static const double soglia[5] = {600, 900, 1400, 2100, 3000};
    static const int giorni[6] = {105, 121, 137, 166, 183, 200};
    double *hv[5] = {pg->Irr_Hv_S, pg->Irr_Hv_SoSe, pg->Irr_Hv_OE, pg->Irr_Hv_NoNe, pg->Irr_Hv_N};
    double fi = (pg->lat_gradi + pg->lat_primi / 60.0) * M_PI / 180, kt = (0.75 + 2e-5 * pg->altezza_slm) * 2 / 3;
    double H0[12], min = 1e9, max = 0, A, x, H, kd, dec;
    int z = 0, m, o, n;

    while (z < 5 && pg->gradi_giorno > soglia[z])
        z++;
    pg->zona_clima = z;
    pg->Durata_riscaldamento = giorni[z];
    if (fi <= 0 || pg->gradi_giorno <= 0)
        return 0;
    for (m = 0, n = 15; m < 12; n += giorni_mese[m++]) {
        H0[m] = extraterrestre(fi, n);
        min = fmin(min, H0[m]);
        max = fmax(max, H0[m]);
    }
    A = 0.65 * (max - min) / 2;
    x = M_PI * pg->Durata_riscaldamento / 365;
    for (m = 0, n = 15; m < 12; n += giorni_mese[m++]) {
        pg->T_media_mese[m] = 20 - pg->gradi_giorno / pg->Durata_riscaldamento + A * sin(x) / x -
                              A * cos(2 * M_PI * (n - 15) / 365);
        dec = declinazione_giorno(n);
        H = kt * H0[m];
        kd = acos(-tan(fi) * tan(dec)) <= 81.4 * M_PI / 180 ?
             1.391 - 3.560 * kt + 4.189 * kt * kt - 2.137 * kt * kt * kt :
             1.311 - 3.022 * kt + 3.427 * kt * kt - 1.821 * kt * kt * kt;
        pg->Irr_Hdh[m] = kd * H;
        pg->Irr_Hbh[m] = H - pg->Irr_Hdh[m];
        for (o = 0; o < 5; o++)
            hv[o][m] = pg->Irr_Hbh[m] * rapporto_diretta(fi, dec, M_PI / 2, o * M_PI / 4) +
                       pg->Irr_Hdh[m] / 2 + 0.1 * H;
    }
    return 0;
}

/* Shading factors of UNI EN ISO 13790:2008 Annex G (heating season) at 45, 55 and 65 degrees of
 * latitude for planes facing S, E-W and N: Fhor (table G.2) by the horizon angle 0, 10, 20, 30,
 * 40 degrees, Fov (G.3) by the overhang angle and Ffin (G.4) by the side fins angle 0, 30, 45, 60
 * degrees. */
static const double ang_orizzonte[5] = {0, 10, 20, 30, 40}, ang_aggetti[4] = {0, 30, 45, 60};
static const double f_orizzonte[3][5][3] = {
    {{1, 1, 1}, {0.97, 0.95, 1.00}, {0.85, 0.82, 0.98}, {0.62, 0.70, 0.94}, {0.46, 0.61, 0.90}},
    {{1, 1, 1}, {0.94, 0.92, 0.99}, {0.68, 0.75, 0.95}, {0.49, 0.62, 0.92}, {0.40, 0.56, 0.89}},
    {{1, 1, 1}, {0.86, 0.89, 0.97}, {0.58, 0.68, 0.93}, {0.41, 0.54, 0.89}, {0.29, 0.49, 0.85}}};
static const double f_aggetto[3][4][3] = {
    {{1, 1, 1}, {0.90, 0.89, 0.91}, {0.74, 0.76, 0.80}, {0.50, 0.58, 0.66}},
    {{1, 1, 1}, {0.93, 0.91, 0.91}, {0.80, 0.79, 0.80}, {0.60, 0.61, 0.65}},
    {{1, 1, 1}, {0.95, 0.92, 0.90}, {0.85, 0.81, 0.80}, {0.66, 0.65, 0.66}}};
static const double f_alette[3][4][3] = {
    {{1, 1, 1}, {0.94, 0.92, 1.00}, {0.84, 0.84, 1.00}, {0.72, 0.75, 1.00}},
    {{1, 1, 1}, {0.94, 0.91, 0.99}, {0.86, 0.83, 0.99}, {0.74, 0.75, 0.99}},
    {{1, 1, 1}, {0.94, 0.90, 0.98}, {0.85, 0.82, 0.98}, {0.73, 0.73, 0.98}}};

/* Factor of table t [latitude][angle][S, E-W, N] at angle a (degrees) for a plane facing o (0..7
 * = N, NE, E, SE, S, SW, W, NW; SE-SW and NE-NW halfway between their neighbours) at latitude
 * fi (degrees): linear in the angle and in the latitude, each held within the table. */
static double ombreggiamento(const double *t, const double *ang, int na, int o, double fi, double a)
{
    static const double peso[8][3] = {{0, 0, 1}, {0, .5, .5}, {0, 1, 0}, {.5, .5, 0},
                                      {1, 0, 0}, {.5, .5, 0}, {0, 1, 0}, {0, .5, .5}};
    double x = fmin(fmax((fi - 45) / 10, 0), 2), v[2] = {0, 0}, u;
    int i = 0, j, l, k = x < 1 ? 0 : 1;

    a = fmin(fmax(a, 0), ang[na - 1]);
    while (i < na - 2 && a > ang[i + 1])
        i++;
    u = (a - ang[i]) / (ang[i + 1] - ang[i]);
    for (l = 0; l < 2; l++)
        for (j = 0; j < 3; j++)
            v[l] += peso[o & 7][j] * (t[((k + l) * na + i) * 3 + j] * (1 - u) + t[((k + l) * na + i + 1) * 3 + j] * u);
    return v[0] + (v[1] - v[0]) * (x - k);
}

/* tipo 0 opaque wall, 10 (11, 12) window, 20 thermal bridge; the limits of D.Lgs 311/06 by the
 * partition's kind (vertical, floor, roof). */
int trasmissione_componente(PG *pg, Zona *z, Divisorio *d, Componente *c, Elemento *e,
                            Componente_Igrometria *ig)
{
    double Rs = c->ResistenzaSuperficialeA + c->ResistenzaSuperficialeB, R = 0, U, Ug = 0, f, sol, s;
    double fi = pg->lat_gradi + pg->lat_primi / 60.0;
    int j;

    c->Capacita_Termica = 0;
    c->Limite_Trasm = c->Limite_Trasm_Trasparente = 0;
    if (c->tipo == 20) {
        U = c->Trasm_ponte;     /* psi (W/mK) over the length in sup_totale */
        sol = 0;
    } else if (c->tipo >= 10) {
        Ug = c->Trasmittanza_Vetro > 0 ? 1 / (1 / c->Trasmittanza_Vetro + Rs) : 0;
        U = c->sup_trasparente + c->sup_telaio > 0 ?
            (c->sup_trasparente * Ug + c->sup_telaio * c->Trasmittanza_Telaio +
             c->perimetro_ponte * c->Trasmittanza_Ponte) / (c->sup_trasparente + c->sup_telaio) : 0;
        if (c->Res_Addizionale_Imposte > 0 && U > 0) {
            f = c->Frazione_Tempo_Imposte / 24;
            U = U * (1 - f) + f / (1 / U + c->Res_Addizionale_Imposte);
        }
        c->Limite_Trasm = limite(pg, 3);
        c->Limite_Trasm_Trasparente = limite(pg, 4);
        sol = c->Fattore_Solare_G / 100 * c->Fattore_Tenda * c->sup_trasparente;   /* g in per cent */
    } else {
        for (j = 0; j < c->n_el; j++)
            R += resistenza_strato(&e[j]);
        if (c->n_el > 0) c->Resistenza_Struttura = R; else R = c->Resistenza_Struttura;
        U = Rs + R > 0 ? 1 / (Rs + R) : 0;
        c->Limite_Trasm = limite(pg, d->tipo == 2 ? 1 : d->tipo == 1 ? 2 : 0);
        /* areal heat capacity (J/m2K) of the inner 10 cm (UNI EN ISO 13786, simplified) */
        for (j = 0, s = 0; j < c->n_el && s < 0.1; s += e[j++].spessore / 100)
            c->Capacita_Termica += e[j].densita * e[j].Cal_specifico * fmin(e[j].spessore / 100, 0.1 - s);
        /* absorptance 0.3/0.6/0.9 by colour, re-emitted share Rse U */
        sol = (0.3 + 0.3 * c->Id_Colore) * c->ResistenzaSuperficialeB * U * c->sup_totale;
        if (c->n_el > 0)
            glaser(pg, z, c, e, ig);
    }
    c->trasmittanza = U;
    c->resistenza = U > 0 ? 1 / U : 0;
    c->coeff_H = U * c->sup_totale;
    c->Verifica_TRASM = c->Limite_Trasm > 0 && U > c->Limite_Trasm;
    c->Verifica_Vetro = c->Limite_Trasm_Trasparente > 0 && Ug > c->Limite_Trasm_Trasparente;
    scambio(pg, z, d->localizz, c->coeff_H, &c->Q_trasmessoI, &c->Q_trasmessoE, &c->P_trasmessoI, &c->P_trasmessoE);
    if (c->Sceta_Ombra == 1)
        sol *= 1 - c->Fraz_ombra / 100;
    else
        sol *= ombreggiamento(&f_orizzonte[0][0][0], ang_orizzonte, 5, d->Id_orientazione, fi, c->Angolo_Ombra_Esterni) *
               ombreggiamento(&f_aggetto[0][0][0], ang_aggetti, 4, d->Id_orientazione, fi, c->Angolo_Ombra_Agg_Oriz) *
               ombreggiamento(&f_alette[0][0][0], ang_aggetti, 4, d->Id_orientazione, fi, c->Angolo_Ombra_Agg_Verti);
    c->Q_SolareI = sol * irradiazione(pg, d, 0);
    c->Q_SolareE = sol * irradiazione(pg, d, 1);
    c->P_SolareI = pg->Tempo[0] > 0 ? c->Q_SolareI * 1e6 / pg->Tempo[0] : 0;
    c->P_SolareE = pg->Tempo[1] > 0 ? c->Q_SolareE * 1e6 / pg->Tempo[1] : 0;
    c->PerditaDivisorioI = quota(c->Q_trasmessoI, d->Q_trasmessoI);
    c->PerditaDivisorioE = quota(c->Q_trasmessoE, d->Q_trasmessoE);
    c->PerditaZonaI = quota(c->Q_trasmessoI, z[0].Q_trasmessoI);
    c->PerditaZonaE = quota(c->Q_trasmessoE, z[0].Q_trasmessoE);
    c->PerditaEdificioI = quota(c->Q_trasmessoI, pg->Q_trasmesso_edificio[0]);
    c->PerditaEdificioE = quota(c->Q_trasmessoE, pg->Q_trasmesso_edificio[1]);
    return 0;
}

/* Sums over its n_comp components; without components, its own U (or R) over its area. Its heat
 * capacity (J/K) is that of its opaque components' areas. */
int trasmissione_divisorio(PG *pg, Zona *z, Divisorio *d, Componente *c)
{
    double H = 0, A = 0;
    int i;

    d->Capacita_Termica = 0;
    d->Q_trasmessoI = d->Q_trasmessoE = d->P_trasmessoI = d->P_trasmessoE = 0;
    d->Q_ApportiSolari_OpacoI = d->Q_ApportiSolari_OpacoE = d->P_ApportiSolari_OpacoI = d->P_ApportiSolari_OpacoE = 0;
    d->Q_ApportiSolari_FinestraI = d->Q_ApportiSolari_FinestraE = 0;
    d->P_ApportiSolari_FinestraI = d->P_ApportiSolari_FinestraE = 0;
    if (d->n_comp == 0) {
        if (d->trasmittanza <= 0 && d->resistenza > 0)
            d->trasmittanza = 1 / d->resistenza;
        H = d->trasmittanza * d->sup_totale;
        scambio(pg, z, d->localizz, H, &d->Q_trasmessoI, &d->Q_trasmessoE, &d->P_trasmessoI, &d->P_trasmessoE);
    }
    for (i = 0; i < d->n_comp; i++) {
        H += c[i].coeff_H;
        if (c[i].tipo != 20) A += c[i].sup_totale;
        d->Capacita_Termica += c[i].Capacita_Termica * c[i].sup_totale;
        d->Q_trasmessoI += c[i].Q_trasmessoI;
        d->Q_trasmessoE += c[i].Q_trasmessoE;
        d->P_trasmessoI += c[i].P_trasmessoI;
        d->P_trasmessoE += c[i].P_trasmessoE;
        if (c[i].tipo >= 10 && c[i].tipo < 20) {
            d->Q_ApportiSolari_FinestraI += c[i].Q_SolareI;
            d->Q_ApportiSolari_FinestraE += c[i].Q_SolareE;
            d->P_ApportiSolari_FinestraI += c[i].P_SolareI;
            d->P_ApportiSolari_FinestraE += c[i].P_SolareE;
        } else {
            d->Q_ApportiSolari_OpacoI += c[i].Q_SolareI;
            d->Q_ApportiSolari_OpacoE += c[i].Q_SolareE;
            d->P_ApportiSolari_OpacoI += c[i].P_SolareI;
            d->P_ApportiSolari_OpacoE += c[i].P_SolareE;
        }
    }
    for (i = 0; i < d->n_comp; i++) {
        c[i].PerditaDivisorioI = quota(c[i].Q_trasmessoI, d->Q_trasmessoI);
        c[i].PerditaDivisorioE = quota(c[i].Q_trasmessoE, d->Q_trasmessoE);
    }
    if (d->n_comp > 0) {
        d->sup_totale = A;
        d->trasmittanza = A > 0 ? H / A : 0;
    }
    d->resistenza = d->trasmittanza > 0 ? 1 / d->trasmittanza : 0;
    d->coeff_H = H;
    d->PerditaZonaI = quota(d->Q_trasmessoI, z[0].Q_trasmessoI);
    d->PerditaZonaE = quota(d->Q_trasmessoE, z[0].Q_trasmessoE);
    d->PerditaEdificioI = quota(d->Q_trasmessoI, pg->Q_trasmesso_edificio[0]);
    d->PerditaEdificioE = quota(d->Q_trasmessoE, pg->Q_trasmesso_edificio[1]);
    return 0;
}

/* H = 0.34 (n V + mechanical flow over its hours a day) W/K. In winter a heat recovery
 * temperature (Temperatura_Rec_Q, 0 = none) above the outside air is that of the mechanical
 * flow's supply air. */
int ventilazione_zona(Zona *z, PG *pg)
{
    double Hn = 0.34 * z->RicAriaN * z->Volume, Hm = 0.34 * z->RicAriaF * z->DurataGionaliera / 24;
    double tm = pg->T_Med_Inv, tp = pg->T_Max_Inv, H = Hn + Hm;

    if (z->Temperatura_Rec_Q != 0) {
        tm = fmax(tm, z->Temperatura_Rec_Q);
        tp = fmax(tp, z->Temperatura_Rec_Q);
    }
    z->Q_PerditeVentilazioneI = -(Hn * (z->temp_progettoI - pg->T_Med_Inv) + Hm * (z->temp_progettoI - tm)) * pg->Tempo[0] / 1e6;
    z->Q_PerditeVentilazioneE = -H * (z->temp_progettoE - pg->T_Med_Est) * pg->Tempo[1] / 1e6;
    z->P_PerditeVentilazioneI = -(Hn * (z->temp_progettoI - pg->T_Max_Inv) + Hm * (z->temp_progettoI - tp));
    z->P_PerditeVentilazioneE = -H * (z->temp_progettoE - pg->T_Max_Est);
    return 0;
}

/* Sums over its n_div partitions, internal gains (W/m2) over the floor area, and the need:
 * gains minus losses in summer; in winter (UNI EN 832) losses L minus the gains G used, eta G,
 * eta = (1 - g^a) / (1 - g^(a+1)) (a / (a+1) at g = 1), g = G / L, a = 1 + tau / 16 h, tau = C / H
 * the zone's time constant: H its partitions' and ventilation's W/K, C the heat capacity of its
 * partitions (Capacita_Termica >= 0, then set to C per volume) or typed per volume (< 0), in
 * kJ/m3K. Heating on fewer than 21 hours a day (tempo_accensione, a share f of the day) is
 * intermittent: the need is reduced by the factor 1 - 3 (15 h / tau) g (1 - f), not below f
 * (UNI EN ISO 13790, 13.2.2). Reads only z[0]. */
int fabbisogno_zona(PG *pg, Zona *z, Divisorio *d)
{
    double H = 0.34 * (z->RicAriaN * z->Volume + z->RicAriaF * z->DurataGionaliera / 24), C = 0;
    double tau, a, L, G, g, f = pg->tempo_accensione / 24;
    int i;

    z->Q_trasmessoI = z->Q_trasmessoE = z->P_trasmessoI = z->P_trasmessoE = 0;
    z->Q_ApportiSolari_OpacoI = z->Q_ApportiSolari_OpacoE = z->P_ApportiSolari_OpacoI = z->P_ApportiSolari_OpacoE = 0;
    z->Q_ApportiSolari_FinestraI = z->Q_ApportiSolari_FinestraE = 0;
    z->P_ApportiSolari_FinestraI = z->P_ApportiSolari_FinestraE = 0;
    z->Sup_Tot_Esterna = 0;
    for (i = 0; i < z->n_div; i++) {
        z->Q_trasmessoI += d[i].Q_trasmessoI;
        z->Q_trasmessoE += d[i].Q_trasmessoE;
        z->P_trasmessoI += d[i].P_trasmessoI;
        z->P_trasmessoE += d[i].P_trasmessoE;
        z->Q_ApportiSolari_OpacoI += d[i].Q_ApportiSolari_OpacoI;
        z->Q_ApportiSolari_OpacoE += d[i].Q_ApportiSolari_OpacoE;
        z->P_ApportiSolari_OpacoI += d[i].P_ApportiSolari_OpacoI;
        z->P_ApportiSolari_OpacoE += d[i].P_ApportiSolari_OpacoE;
        z->Q_ApportiSolari_FinestraI += d[i].Q_ApportiSolari_FinestraI;
        z->Q_ApportiSolari_FinestraE += d[i].Q_ApportiSolari_FinestraE;
        z->P_ApportiSolari_FinestraI += d[i].P_ApportiSolari_FinestraI;
        z->P_ApportiSolari_FinestraE += d[i].P_ApportiSolari_FinestraE;
        if (d[i].localizz != 2) z->Sup_Tot_Esterna += d[i].sup_totale;
        H += d[i].coeff_H;
        C += d[i].Capacita_Termica;
    }
    for (i = 0; i < z->n_div; i++) {
        d[i].PerditaZonaI = quota(d[i].Q_trasmessoI, z->Q_trasmessoI);
        d[i].PerditaZonaE = quota(d[i].Q_trasmessoE, z->Q_trasmessoE);
    }
    if (z->Check_dettagli_App_Int == 1)
        z->Q_tot_Interno = z->Q_Occupanti + z->Q_Apparati + z->Q_Illuminazione + z->Q_SistemiInterni +
            (z->sup_calpestabile > 0 ? z->Q_Condutture * z->Lunghezza_Condutture / z->sup_calpestabile : 0);
    z->P_ApportiInterniI = z->P_ApportiInterniE = z->Q_tot_Interno * z->sup_calpestabile;
    z->Q_ApportiInterniI = z->P_ApportiInterniI * pg->Tempo[0] / 1e6;
    z->Q_ApportiInterniE = z->P_ApportiInterniE * pg->Tempo[1] / 1e6;
    if (z->Capacita_Termica >= 0)
        z->Capacita_Termica = z->Volume > 0 ? C / z->Volume / 1000 : 0;
    else
        C = -z->Capacita_Termica * 1000 * z->Volume;
    tau = H > 0 ? C / H / 3600 : 0;
    a = 1 + tau / 16;
    L = -(z->Q_trasmessoI + z->Q_PerditeVentilazioneI);
    G = z->Q_ApportiSolari_OpacoI + z->Q_ApportiSolari_FinestraI + z->Q_ApportiInterniI;
    g = L > 0 ? G / L : 0;
    z->FabbisognoI = L > 0 ? fmax(0, L - G * (fabs(g - 1) < 1e-9 ? a / (a + 1) : (1 - pow(g, a)) / (1 - pow(g, a + 1)))) : 0;
    if (pg->tempo_accensione > 0 && pg->tempo_accensione < 21)
        z->FabbisognoI *= fmin(1, fmax(f, 1 - 3 * 15 / fmax(tau, 1e-9) * g * (1 - f)));
    z->FabbisognoE = fmax(0, z->Q_trasmessoE + z->Q_PerditeVentilazioneE +
                             z->Q_ApportiSolari_OpacoE + z->Q_ApportiSolari_FinestraE + z->Q_ApportiInterniE);
    return 0;
}

/* Sums over the n_zone zones included in the calculation (tipo 1). */
int fabbisogno_edificio(PG *pg, Zona *z)
{
    double A = 0, V = 0, S = 0, P = 0;
    int i;

    memset(pg->Q_trasmesso_edificio, 0, sizeof pg->Q_trasmesso_edificio);
    memset(pg->Q_ventilazione, 0, sizeof pg->Q_ventilazione);
    memset(pg->Q_Solare_Opaco, 0, sizeof pg->Q_Solare_Opaco);
    memset(pg->Q_Solare_Finestra, 0, sizeof pg->Q_Solare_Finestra);
    memset(pg->Q_Interno, 0, sizeof pg->Q_Interno);
    memset(pg->Fabbisogno_termico, 0, sizeof pg->Fabbisogno_termico);
    for (i = 0; i < pg->n_zone; i++) {
        if (z[i].tipo != 1) continue;
        pg->Q_trasmesso_edificio[0] += z[i].Q_trasmessoI;
        pg->Q_trasmesso_edificio[1] += z[i].Q_trasmessoE;
        pg->Q_ventilazione[0] += z[i].Q_PerditeVentilazioneI;
        pg->Q_ventilazione[1] += z[i].Q_PerditeVentilazioneE;
        pg->Q_Solare_Opaco[0] += z[i].Q_ApportiSolari_OpacoI;
        pg->Q_Solare_Opaco[1] += z[i].Q_ApportiSolari_OpacoE;
        pg->Q_Solare_Finestra[0] += z[i].Q_ApportiSolari_FinestraI;
        pg->Q_Solare_Finestra[1] += z[i].Q_ApportiSolari_FinestraE;
        pg->Q_Interno[0] += z[i].Q_ApportiInterniI;
        pg->Q_Interno[1] += z[i].Q_ApportiInterniE;
        pg->Fabbisogno_termico[0] += z[i].FabbisognoI;
        pg->Fabbisogno_termico[1] += z[i].FabbisognoE;
        A += z[i].sup_calpestabile;
        V += z[i].Volume;
        S += z[i].Sup_Tot_Esterna;
        P -= z[i].P_trasmessoI + z[i].P_PerditeVentilazioneI;
    }
    if (pg->Flag_Calcolo_Automatico == 1) {
        pg->SuperficieUtile = A;
        pg->Volume_Int_Edificio = V;
        pg->Superficie_Ext_Edificio = S;
    }
    pg->Rapporto_S_V = pg->Volume_Int_Edificio > 0 ? pg->Superficie_Ext_Edificio / pg->Volume_Int_Edificio : 0;
    pg->Potenza_Utile_Efficace_Read = P / 1000;
    return 0;
}

/* UNI/TS 11300-2 prospetto 17: emission efficiency of the terminals ComboBox36 lists (rooms up to
 * 4 m high), by the mean yearly heat load below 4, 4 to 10 and above 10 W/m3. */
static const double emissione[9][3] = {
    {0.95, 0.94, 0.92}, {0.96, 0.95, 0.92}, {0.96, 0.95, 0.94}, {0.94, 0.93, 0.92}, {0.94, 0.92, 0.90},
    {0.99, 0.98, 0.97}, {0.98, 0.96, 0.94}, {0.97, 0.95, 0.93}, {0.97, 0.95, 0.93}};
/* UNI/TS 11300-2 prospetto 20: regulation efficiency by system (room, outside + room, zone,
 * outside + zone), controller (on/off, proportional band 1 K, 2 K) and terminals (radiators,
 * convectors, fan coils; panels insulated from the structure; panels not insulated). The
 * outside-only control has 1, 0.98, 0.94 less 0.6 times the gains utilisation times the
 * gain/loss ratio. */
static const double regolazione[4][3][3] = {
    {{0.94, 0.92, 0.88}, {0.97, 0.96, 0.92}, {0.95, 0.94, 0.91}},
    {{0.96, 0.95, 0.93}, {0.98, 0.97, 0.96}, {0.97, 0.96, 0.95}},
    {{0.93, 0.91, 0.87}, {0.98, 0.97, 0.95}, {0.94, 0.92, 0.88}},
    {{0.96, 0.95, 0.93}, {0.97, 0.96, 0.95}, {0.96, 0.95, 0.94}}};
static const double regolazione_climatica[3] = {1, 0.98, 0.94};
/* UNI 10348 / UNI/TS 11300-2 distribution efficiency, pipes insulated as the law asks: own
 * systems, central ones with horizontal mains up to 3 floors and above, central ones with risers
 * over 1, 2, 3, 4, 5 or more floors. */
static const double distribuzione[8] = {0.99, 0.95, 0.96, 0.936, 0.947, 0.958, 0.965, 0.972};
/* Primary energy factors the fuel combo shows (methane, LPG, fuel oil, wood, coal, electricity). */
static const double fattore_combustibile[6] = {1.36, 1.36, 1.35, 1.06, 1.53, 2.77};
/* For the legal figure: fuels count 1, electricity 0.187 toe/MWh x 11.63 MWh/toe. */
#define FP_ELETTRICO_LEGGE (0.187 * 11.63)
/* D.Lgs 311/06 Allegato C point 1: EP limits for E.1 buildings (kWh/m2 year) and the others
 * (kWh/m3 year), from 1 Jan 2006, 2008, 2010: the limit at S/V <= 0.2 and >= 0.9 for 600, 900,
 * 1400, 2100 and 3000 degree-days. */
static const double limite_EP[2][3][2][5] = {
    {{{10, 15, 25, 40, 55}, {45, 60, 85, 110, 145}},
     {{9.5, 14, 23, 37, 52}, {41, 55, 78, 100, 133}},
     {{8.5, 12.8, 21.3, 34, 46.8}, {36, 48, 68, 88, 116}}},
    {{{2.5, 4.5, 7.5, 12, 16}, {11, 17, 23, 30, 41}},
     {{2.5, 4.5, 6.5, 10.5, 14.5}, {9, 14, 20, 26, 36}},
     {{2, 3.6, 6, 9.6, 12.7}, {8.2, 12.8, 17.3, 22.5, 31}}}};
static const double gg_limite[5] = {600, 900, 1400, 2100, 3000};

/* EP limit for the project: linear in the degree-days between the table's columns (constant
 * outside them) and in S/V between 0.2 and 0.9; 50 % more for a new heating system in an
 * existing building (EdificioNuovo 2). */
static double limite_legge(const PG *pg)
{
    int d = pg->IdDataLimiti < 0 ? 0 : pg->IdDataLimiti > 2 ? 2 : pg->IdDataLimiti, r, k = 0;
    double gg = fmin(fmax(pg->gradi_giorno, gg_limite[0]), gg_limite[4]), v[2], x;

    while (k < 3 && gg > gg_limite[k + 1])
        k++;
    for (r = 0; r < 2; r++) {
        const double *t = limite_EP[pg->IdClasse < 3 ? 0 : 1][d][r];
        v[r] = t[k] + (t[k + 1] - t[k]) * (gg - gg_limite[k]) / (gg_limite[k + 1] - gg_limite[k]);
    }
    x = (fmin(fmax(pg->Rapporto_S_V, 0.2), 0.9) - 0.2) / 0.7;
    return (v[0] + (v[1] - v[0]) * x) * (pg->EdificioNuovo == 2 ? 1.5 : 1);
}

/* Emission, regulation and distribution efficiencies (%) from the tables for the chosen items
 * (the typed ones for "Definito dall'utente"), generation efficiency, their product and its
 * limit 75 + 3 log10 Pn (84 from 1000 kW; Pn the nominal power, else the effective one), the heat and auxiliary electricity drawn, primary
 * energy (Qp with the fuel's factor, the legal Qp,l in Q_acqua_san), EP per useful area (E.1) or
 * volume and its limit; Flag_Verifica 1 when EP is above the limit, 10 when the product is below
 * its own. */
int rendimento_generatore(PG *pg)
{
    double Qn = pg->Fabbisogno_termico[0], Qls = -(pg->Q_trasmesso_edificio[0] + pg->Q_ventilazione[0]);
    double ore = pg->Tempo[0] / 86400 * (pg->tempo_accensione > 0 ? pg->tempo_accensione : 24);
    double carico, Pn, fi, ecd, fp, div;
    int t = pg->idTipoTerminali, s = pg->idSistemaReg, c = pg->idTipologiaReg;

    carico = pg->Tempo[0] > 0 && pg->Volume_Int_Edificio > 0 ? Qn * 1e6 / pg->Tempo[0] / pg->Volume_Int_Edificio : 0;
    if (pg->idTerminaleErog >= 0 && pg->idTerminaleErog < 9)
        pg->Rendimento_Emissione = 100 * emissione[pg->idTerminaleErog][carico < 4 ? 0 : carico <= 10 ? 1 : 2];
    if (t >= 0 && t < 3 && s == 0)
        pg->Rendimento_Regolazione = 100 * (regolazione_climatica[t] - 0.6 * (Qls > 0 ? fmin(1, fmax(0, (Qls - Qn) / Qls)) : 0));
    if (t >= 0 && t < 3 && s > 0 && s < 5 && c >= 0 && c < 3)
        pg->Rendimento_Regolazione = 100 * regolazione[s - 1][c][t];
    if (pg->idDistribuzione >= 0 && pg->idDistribuzione < 8)
        pg->Rendimento_Distribuzione = 100 * distribuzione[pg->idDistribuzione];
    ecd = pg->Rendimento_Emissione * pg->Rendimento_Regolazione * pg->Rendimento_Distribuzione / 1e6;

    /* generation: a heat pump's COP; a boiler's efficiency at its mean load over the hours it
     * runs, interpolated between 30 % and full load of its nominal power */
    Pn = pg->P_Generatore;
    if (pg->idTipoGeneratore == 6) {
        if (pg->Indice_COP > 0) pg->Rendimento_Generatore = 100 * pg->Indice_COP;
    } else if (pg->Ren30Gen > 0 && pg->Ren100Gen > 0 && Pn > 0 && ore > 0 && ecd > 0) {
        fi = fmin(1, fmax(0.3, Qn * 1e6 / ecd / (ore * 3600) / 1000 / Pn));
        pg->Rendimento_Generatore = pg->Ren30Gen + (pg->Ren100Gen - pg->Ren30Gen) * (fi - 0.3) / 0.7;
    } else if (pg->Ren100Gen > 0) {
        pg->Rendimento_Generatore = pg->Ren100Gen;
    } else if (pg->Ren30Gen > 0) {
        pg->Rendimento_Generatore = pg->Ren30Gen;
    }
    pg->Rend_Tot_Generatore[0] = pg->Rendimento_Generatore * ecd;
    pg->Fabbisogno_Totale_Termico[0] = pg->Rend_Tot_Generatore[0] > 0 ? Qn * 100 / pg->Rend_Tot_Generatore[0] : 0;
    if (Pn <= 0) Pn = pg->Potenza_Utile_Efficace_Write;
    pg->Rend_Tot_Sistema[0] = Pn <= 0 ? 0 : Pn >= 1000 ? 84 : 75 + 3 * log10(Pn);

    /* auxiliaries (W) over the hours the system runs, in kWh; primary energy in MJ */
    pg->Fabbisogno_Totale_Elettrico[0] = (pg->PotPompeImpanto + pg->PotMotoriBrucia + pg->Pot_Emissione_Terminali) * ore / 1000;
    pg->FattoreConversioneTermico = pg->idCombustibile >= 0 && pg->idCombustibile < 6 ? fattore_combustibile[pg->idCombustibile] : 1;
    pg->FattoreConversioneElettrico = fattore_combustibile[5];
    pg->Energia_Primaria[0] = pg->Fabbisogno_Totale_Termico[0] * pg->FattoreConversioneTermico +
                              pg->Fabbisogno_Totale_Elettrico[0] * 3.6 * pg->FattoreConversioneElettrico;
    fp = pg->idCombustibile == 5 ? FP_ELETTRICO_LEGGE : 1;
    pg->Q_acqua_san[0] = pg->Fabbisogno_Totale_Termico[0] * fp + pg->Fabbisogno_Totale_Elettrico[0] * 3.6 * FP_ELETTRICO_LEGGE;
    div = pg->IdClasse < 3 ? pg->SuperficieUtile : pg->Volume_Int_Edificio;
    pg->FEP_KwhM2Anno[0] = div > 0 ? pg->Q_acqua_san[0] / 3.6 / div : 0;
    pg->Limite_Legge_KWhM2Anno[0] = limite_legge(pg);
    pg->Flag_Verifica = (pg->FEP_KwhM2Anno[0] > pg->Limite_Legge_KWhM2Anno[0] ? 1 : 0) +
                        (pg->Rend_Tot_Sistema[0] > 0 && pg->Rend_Tot_Generatore[0] < pg->Rend_Tot_Sistema[0] ? 10 : 0);
    return 0;
}

/* Solar hot water: daily and monthly demand (MJ) and the monthly share the collectors give, by
 * the f-chart with the irradiation on the collector of its tilt and azimuth (isotropic sky). */
int energia_solare(PG *pg)
{
    double fi = (pg->lat_gradi + pg->lat_primi / 60.0) * M_PI / 180, beta = pg->Inclin_collettore * M_PI / 180;
    double acc = pg->Volume_accumulo > 0 ? pow(pg->Volume_accumulo / 75, -0.25) : 1;
    double dec, Rb, HT, L, X, Y, f;
    int m, n = 0;

    pg->Q_Giorno_H20Sani[0] = pg->Vol_H20Sani * 4.186e-3 * (pg->T_Out_H2OSani - pg->T_IN_H2OSani);
    for (m = 0; m < 12; n += giorni_mese[m++]) {
        dec = declinazione_giorno(n + 15);
        Rb = rapporto_diretta(fi, dec, beta, pg->Azimuth_collettore * M_PI / 180);
        HT = pg->Irr_Hbh[m] * Rb + pg->Irr_Hdh[m] * (1 + cos(beta)) / 2 +
             (pg->Irr_Hbh[m] + pg->Irr_Hdh[m]) * pg->Albedo * (1 - cos(beta)) / 2;
        L = pg->Q_Giorno_H20Sani[0] * giorni_mese[m];
        f = 0;
        if (L > 0) {
            X = pg->Coeff_rimozione * pg->Coeff_dispersione * acc * pg->Sup_collettore * giorni_mese[m] * 86400 / 1e6 / L *
                (11.6 + 1.18 * pg->T_Out_H2OSani + 3.86 * pg->T_IN_H2OSani - 2.32 * pg->T_media_mese[m]);
            Y = pg->Coeff_rimozione * pg->Tau_alfa * HT * giorni_mese[m] * pg->Sup_collettore / L;
            f = fmin(1, fmax(0, 1.029 * Y - 0.065 * X - 0.245 * Y * Y + 0.0018 * X * X + 0.0215 * Y * Y * Y));
        }
        pg->Q_mensile_acqua[m] = L;
        pg->fraz_solare_acqua[m] = f;
        pg->energia_pannello_solare[m] = f * L;
    }
    return 0;
}
