''' <summary>
''' Holds program-wide state and lookup constants in a VB module, so every member is shared and can
''' be reached from any code without qualification. Counters and three result collections hold scan
''' output, and a comparer orders number-like string keys from largest to smallest. Dot-framed
''' extension lists sort file types into categories, and fixed strings supply text the program
''' shows. The collections are created once, when the module is first used, and nothing here clears
''' them.
''' </summary>
Public Module Declarer

#Region "Shared Vars"
    ''' <summary>
    ''' This counter is a 32-bit Integer, so it overflows above 2,147,483,647, while the file and
    ''' byte counters next to it are 64-bit.
    ''' </summary>
    Public scannedFolders As Integer
    Public scannedFiles, scannedSize, dupSize As Int64

    ''' <summary>
    ''' Each Long key owns one list of strings, so calling Add with a key that already exists throws
    ''' instead of merging the lists.
    ''' </summary>
    Public ScannedResult As New Dictionary(Of Long, List(Of String))

    Public ComparedResult As New Dictionary(Of String, List(Of String))

    ''' <summary>
    ''' This is built with the default string comparer, not DescComparer, so its keys sort as text:
    ''' "10" comes before "9".
    ''' </summary>
    Public finalResult As New SortedDictionary(Of String, List(Of String))

    Public selectedDrives As New List(Of String)

    ''' <summary>
    ''' Starts False until code sets it.
    ''' </summary>
    Public loadFromMain As Boolean = False

    ''' <summary>
    ''' These strings start as String.Empty rather than Nothing, so a Length or equality check works
    ''' on them without a null test.
    ''' </summary>
    Public specifiedExts As String = String.Empty

    Public startPath As String = String.Empty

    Public licenseType As String = String.Empty

    ''' <summary>
    ''' Orders strings by their numeric value, largest first. Compare passes the arguments in
    ''' reverse order: for x="10" and y="9" it compares 9 with 10 and returns a negative number, so
    ''' "10" sorts ahead of "9". CDbl throws InvalidCastException on text that is not a number, and
    ''' it reads the decimal separator of the current culture.
    ''' </summary>
    Public Class DescComparer
        Inherits Comparer(Of String)
        Public Overrides Function Compare(ByVal x As String, ByVal y As String) As Integer
            Return Comparer(Of Double).Default.Compare(CDbl(y), CDbl(x))
        End Function
    End Class

#End Region

#Region "Const Vars"
    ''' <summary>
    ''' Every extension has a dot on each side, including a leading and a trailing dot, so a search
    ''' for ".mp3." matches only a whole entry and not ".mp3x". Some entries, such as .mod and .mts,
    ''' also appear in VIDEOS.
    ''' </summary>
    Public Const AUDIO As String = ".aif.iff.m3u.m4a.mid.mp3.mpa.ra.wav.wma.aa.aa3.acd.acd-zip.acm.afc.als.amr.amxd.amz.ape.at3.caf.cda.cpr.dcf.dmsa.dmse.dss.emp.emx.flac.gpx.logic.m3u8.m4b.m4r.midi.mod.mxl.nbs.nki.nra.ogg.omf.pcast.pls.ptf.ptx.ram.rns.rx2.seq.sesx.sib.slp.snd.trak.3ga.4mp.8svx.a2b.a2i.a2m.aac.aax.abc.abm.ac3.acd-bak.act.adg.adt.adts.agm.agr.aifc.aiff.akp.alc.amf.ams.aob.apl.asd.au.aud.aup.band.bap.bdd.bidule.bnk.bun.bwf.bww.caff.cdda.cdlx.cdo.cdr.cel.cfa.cgrp.cidb.ckb.conform.copy.cpt.csh.cts.cwb.cwp.dcm.dct.dewf.df2.dfc.dig.dls.dm.dmf.dra.drg.ds2.dsf.dsm.dtm.dts.dtshd.dvf.dwd.efa.efk.efq.efs.efv.emd.esps.f2r.f32.f3r.f4a.f64.fdp.fev.flp.frg.fsb.fsm.ftm.fzf.fzv.g721.g723.g726.gbs.gig.gp5.gpbank.gpk.groove.gsm.hsb.ics.igp.ins.isma.iti.k26.kar.kfn.koz.krz.ksf.kt3.la.lso.lwv.m4p.ma1.mbr.mdc.med.mgv.miniusf.mka.mmf.mmm.mmp.mo3.mp2.mpc.mpdp.mpga.mscz.mte.mtf.mti.mtm.mtp.mts.mus.mux.mx5.mxmf.myr.narrative.ncw.nkb.nkc.nkm.nks.nkx.nml.note.nrt.nsa.nsf.nst.ntn.nwc.obw.odm.oga.okt.oma.omg.omx.ots.ove.ovw.pandora.pca.pcg.peak.pek.pk.pkf.pla.ply.pna.psf.psm.ptm.pts.qcp.r1m.rax.rbs.rex.rfl.rgrp.rip.rmi.rmj.rmx.rng.rol.rsn.rso.rti.s3i.s3m.sap.sbi.sc2.scs11.sd.sd2.sdat.sds.ses.sf2.sfk.sfl.sfpack.sgp.shn.slx.sma.smf.smp.sng.sou.sppack.sprg.sseq.stap.stm.stx.sty.svd.swa.sxt.syh.syn.syw.syx.tak.td0.tg.tta.txw.u.uax.ult.uni.usf.usflib.ust.uw.uwf.vag.vap.vc3.vlc.vmd.vmo.voc.vox.voxal.vpl.vpm.vqf.vrf.vsq.vyf.w01.w64.wave.wax.wfb.wfd.wfm.wfp.wow.wpk.wpp.wproj.wrk.wus.wut.wv.wvc.wve.wwu.xa.xfs.xm.xrns.xspf.yookoo.zpl.zvd."

    Public Const VIDEOS As String = ".3g2.3gp.asf.asx.avi.flv.m4v.mov.mp4.mpg.rm.srt.swf.vob.wmv.aepx.ale.avp.avs.bdm.bik.bin.bsf.camproj.cpi.divx.dmsm.dream.dvdmedia.dvr-ms.dzm.dzp.edl.f4v.fbr.fcproject.hdmov.imovieproj.ism.ismv.m2p.mkv.mod.moi.mpeg.mts.mxf.ogv.otrkey.pds.prproj.psh.r3d.rcproject.rmvb.scm.smil.sqz.stx.swi.tix.trp.ts.veg.vf.vro.webm.wlmp.wtv.xvid.yuv.3gp2.3gpp.3p20.89.aaf.aec.aep.aetx.ajp.amc.amv.amx.arcut.arf.avb.avchd.avv.axm.bdmv.bdt3.bmc.bmk.camrec.ced.cine.cip.clpi.cmmp.cmmtpl.cmproj.cmrec.cst.d2v.d3v.dat.dce.dck.dcr.dir.dmsd.dmsd3d.dmss.dmx.dpa.dpg.dv.dv-avi.dvr.dvx.dxr.dzt.evo.eye.ezt.f4p.fbz.fcp.flc.flh.fli.ftc.gcs.gfp.gts.hdv.hkm.ifo.imovieproject.ircp.ismc.ivr.izz.izzy.jss.jts.jtv.kdenlive.lrv.m1pg.m21.m2t.m2ts.m2v.mani.mgv.mj2.mjp.mk3d.mnv.mp21.mpgindex.mpl.mpls.mpv.mqv.msdvd.mse.mswmm.mtv.mvd.mve.mvp.mvy.mxv.ncor.nsv.nuv.nvc.ogm.ogx.pac.pgi.photoshow.piv.plproj.pmf.ppj.prel.pro.prtl.pxv.qtl.qtz.rcd.rdb.rec.rmd.rmp.rms.roq.rsx.rum.rv.rvid.rvl.sbk.scc.screenflow.sdv.sedprj.seq.sfvidcap.siv.smi.smk.snagproj.stl.svi.swt.tda3mt.thp.tivo.tod.tp.tp0.tpd.tpr.tsp.ttxt.tvs.usf.usm.vc1.vcpf.vcv.vdo.vdr.vep.vfz.vgz.viewlet.vlab.vp6.vp7.vpj.vsp.wcp.wmd.wmmp.wmx.wp3.wpl.wve.wvx.xej.xel.xesc.xfl.xlmv.y4m.zm1.zm2.zm3.zmv."

    ''' <summary>
    ''' Unlike AUDIO and VIDEOS, this list and the ones below are plain fields, not Const, so any
    ''' code can replace them at run time.
    ''' </summary>
    Public IMAGES As String = ".3dm.3ds.max.obj.a2c.b3d.blend.br5.br6.cg.cgfx.chr.dae.daz.dsf.dwf.facefx.fbx.flt.fpf.iv.lnd.lwo.lws.lxo.ma.mb.mdd.mxs.sdb.shp.skp.stp.u3d.vue.bmp.dds.gif.jpg.png.psd.pspimage.tga.thm.tif.tiff.yuv.abm.afx.cpg.cpt.dcm.dib.dpx.dt2.hdp.ipx.itc2.jp2.jpeg.jps.jpx.mng.mpo.mxi.pictclipping.ppm.psp.pspbrush.pvr.pxm.sdr.sid.skm.wb1.wbc.wbd.wbz.xcf.ai.eps.ps.svg.asy.cdd.cdmm.cdr.cgm.cvx.drw.emf.emz.fxg.graffle.hpl.plt.svgz.vsd.vsdx.xar.dng.arw.cr2.nef.rw2.srf.dwg.dxf.a2l.catpart.catproduct.ckd.dgn.dlx.dra.dst.dxe.edrw.hcp.iam.idw.ipt.jbc.ldt.nc.nwd.nwf.pln.prt.rtd.sat.shx.stl.tcw.vwx.xise.pcx.ico."

    Public DOCS As String = ".doc.docx.log.msg.odt.pages.rtf.tex.txt.wpd.wps.abw.bib.dotx.eml.fdx.gdoc.lst.sig.sty.wpt.csv.dat.gbr.ged.ibooks.key.keychain.pps.ppt.pptx.sdf.tar.tax2012.vcf.xml.azw.epub.mobi.acsm.azw1.azw3.azw4.fb2.lit.lrf.prc.tpz.indd.pct.pdf.book.cdf.cst.dot.dtx.fcdt.fm.hfd.hft.hpd.hpt.idml.inx.isd.ltf.mdi.pcl.pmd.ppp.pub.qxb.qxp.rels.spub.wwf.xps.xlr.xls.xlsx.gsheet.nb.numbers.ods.qpw.wks.xlsb.xltm.xltx.123."

    Public APPS As String = ".exe.msi.com.bat.scr."

    ''' <summary>
    ''' The text ".tar.gz." covers two entries, so both ".tar." and ".gz." match it. ".tar." also
    ''' appears in DOCS, so it belongs to two categories.
    ''' </summary>
    Public COMED As String = ".7z.cbr.deb.gz.pkg.rar.rpm.sitx.tar.gz.zip.zipx.alz.bz.bz2.cbz.mpkg.pet.sfx.sit.tgz.war.jar."

    Public Const MAIN_VER As String = "3.2"
    Public Const BUILD_VER As String = "029"
    Public Const COPYRIGHT As String = "2004-2014"
    Public Const HOMEPAGE As String = "http://www.product-home.example/index.htm"
    Public Const EFN As String = "Duplicate File Finder Plus"
    ''' <summary>
    ''' Using vbCrLf twice puts a blank line between the two sentences.
    ''' </summary>
    Public Const PROMPT As String = "Thank you for using Duplicate File Finder Plus, it runs very fast and the result is 100% accurate!" + vbCrLf + vbCrLf + "Please click <Find Now!> button to quickly find the duplicate files on your drives according to your choice."

#End Region

End Module
