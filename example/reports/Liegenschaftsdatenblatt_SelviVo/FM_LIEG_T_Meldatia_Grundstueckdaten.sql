-- Report data set (stand-in for the host's report definition): one row per parcel with its area;
-- the plug-in merges the rows and fills gfz and GFZBestand.
select grst.liegid, grst.kgnr, grst.gstnr, grst.eznr, coalesce(sum(abschn.flaeche), 0) as sumflaeche,
       cast(null as numeric) as gfz, cast(null as numeric) as gfzbestand
from t_lieg_zuw_grst grst
left join ldb_tblbenuetzabschn abschn on abschn.kgnr = grst.kgnr and abschn.eznr = grst.eznr and abschn.gstnr = grst.gstnr
where grst.liegid = @ids
group by grst.liegid, grst.kgnr, grst.eznr, grst.gstnr
order by grst.kgnr, grst.gstnr
